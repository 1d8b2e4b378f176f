Public Interface IInternalDocumentProvider(Of TDocument)

  Function GetDocument() As TDocument

End Interface
