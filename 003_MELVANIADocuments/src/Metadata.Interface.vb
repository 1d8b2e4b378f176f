''' <summary>
''' Document metadata with a typed title, author and optional date, plus further values that are
''' added and read back by string name through Add, Get and GetProperty.
''' </summary>
Public Interface IDocumentMetadata

  Property Title As String
  Property Author As String
  Property [Date] As DateTime?

#Region "Add"

  Sub Add(name As String, value As Object)

#End Region

#Region "Get"

  Function [Get](name As String) As Object

#End Region

#Region "GetProperty"

  Function GetProperty(name As String) As Object

#End Region

End Interface
