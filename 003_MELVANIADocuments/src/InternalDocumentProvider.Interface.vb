''' <summary>
''' Gives access to a document of the type parameter through two separate accessors.
''' </summary>
Public Interface IInternalDocumentProvider(Of TDocument)

  Function GetDocument() As TDocument

  Function GetInternalDocument() As TDocument

End Interface
