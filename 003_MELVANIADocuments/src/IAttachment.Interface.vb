Public Interface IAttachment
  Inherits MELVANIA.IO.IStreamProvider

#Region "Name"

  ReadOnly Property Name As String

#End Region

End Interface
