Imports System.Collections.Generic

Public Interface IDocumentMappingsFactory

  ''' <summary>
  ''' Produces the whole set of document mappings as one read-only collection.
  ''' </summary>
  Function Create() As IReadOnlyCollection(Of IDocumentMapping)

End Interface
