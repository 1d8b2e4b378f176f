' Contract for applying a document hash to a document under a given id, returning a Boolean
' result.
Imports PO6DoVeHash

Namespace Handlers
  Public Interface IApplyDocumentHashHandler
#Region "Methods"
    Function ApplyDocumentHash(ByVal document As P6.DOVE.IDocument, ByVal id As String) As Boolean
#End Region

  End Interface
End Namespace
