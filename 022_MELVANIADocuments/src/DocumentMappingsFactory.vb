Public Class DocumentMappingsFactory : Inherits DocumentMappingsFactoryBase

 Public Overrides Function Create() As IReadOnlyCollection(Of IDocumentMapping)
  Dim mappings As New List(Of IDocumentMapping)
  ' DalteVik mappings come before the CAD mappings in the returned list.
  mappings.AddRange(DalteVik.Document.DocumentMappings)
  mappings.AddRange(GetDocumentMappings(Of MELVANIA.Documents.CAD.Atlanta.DocumentMappingsFactory))
  Return mappings
 End Function

End Class
