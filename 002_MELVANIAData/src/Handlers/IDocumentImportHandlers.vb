' Carries the handler that applies document hashes to documents.
Namespace Handlers
  Public Interface IDocumentImportHandlers
    Property ApplyDocumentHashHandler As IApplyDocumentHashHandler
  End Interface
End Namespace
