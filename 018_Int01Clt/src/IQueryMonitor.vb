' Callback contract receiving an array of documents with their enumReturnCode.
Imports PatConstants

Public Interface IQueryMonitor

    Sub DocumentsReceived(ByVal docs() As IDocument, ByVal returnCode As enumReturnCode)

End Interface
