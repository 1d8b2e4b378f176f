''' <summary>
''' Base for document metadata that keeps title, author and date as plain overridable properties and
''' leaves the storage of named properties to derived classes; GetProperty simply forwards to their
''' Get implementation.
''' </summary>
Public MustInherit Class DocumentMetadataBase
  Implements IDocumentMetadata

  Protected Sub New()
  End Sub

  Public Overridable Property Title As String Implements IDocumentMetadata.Title

  Public Overridable Property Author As String Implements IDocumentMetadata.Author

  Public Overridable Property [Date] As Date? Implements IDocumentMetadata.Date

  Public Overridable Function GetProperty(name As String) As Object Implements IDocumentMetadata.GetProperty
    Return [Get](name)
  End Function

  Public MustOverride Sub Add(name As String, value As Object) Implements IDocumentMetadata.Add

  Public MustOverride Function [Get](name As String) As Object Implements IDocumentMetadata.Get

End Class
