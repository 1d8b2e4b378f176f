Namespace Pdf

  Public Interface IPdfDocumentMetadataProvider

    ''' <summary>
    ''' Metadata exposed through the shared IDocumentMetadata contract.
    ''' </summary>
    ReadOnly Property DocumentMetadata As IDocumentMetadata

  End Interface

End Namespace
