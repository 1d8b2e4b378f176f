''' <summary>
''' Named document attachment that also supplies its content stream and MIME type through the
''' inherited provider interfaces.
''' </summary>
Public Interface IAttachment
  Inherits MELVANIA.IO.IStreamProvider, MELVANIA.IO.IMimeTypeProvider

#Region "Name"

  ReadOnly Property Name As String

#End Region

End Interface
