''' <summary>
''' Base for factories that build the list of document mappings: subclasses implement Create, and
''' may use CreateDocumentMapping to pair a document type with its MIME types, or
''' GetDocumentMappings to reuse another factory's list.
''' </summary>
Public MustInherit Class DocumentMappingsFactoryBase
  Implements IDocumentMappingsFactory

  Public MustOverride Function Create() As IReadOnlyCollection(Of IDocumentMapping) Implements IDocumentMappingsFactory.Create

  Protected Overridable Function CreateDocumentMapping(Of TDocument As {IDocument, New})(ByVal supportedMimeTypes As IEnumerable(Of String)) As IDocumentMapping

    Return New DocumentMapping(Of TDocument)(supportedMimeTypes)

  End Function

  Protected Overridable Function GetDocumentMappings(Of TDocumentMappingsFactory As {IDocumentMappingsFactory, New})() As IReadOnlyCollection(Of IDocumentMapping)

    Return New TDocumentMappingsFactory().Create

  End Function

End Class
