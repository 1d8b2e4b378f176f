' Puts the DocNet PDF text extraction factory behind the shared ITextExtractionHandlerFactory
' interface. Both the synchronous and the asynchronous Create forward to one instance held for the
' object's lifetime.
Namespace Pdf.Handlers
 Public Class DefaultTextExtractionHandlerFactory : Implements MELVANIA.Documents.Handlers.ITextExtractionHandlerFactory

  Private ReadOnly _textExtractionHandlerFactory As MELVANIA.Documents.Handlers.ITextExtractionHandlerFactory = New MELVANIA.Documents.Pdf.DocNet.Handlers.TextExtractionHandlerFactory

  Public Function Create(ByVal file As MELVANIA.IO.IFile) As MELVANIA.Documents.Handlers.ITextExtractionHandler Implements MELVANIA.Documents.Handlers.ITextExtractionHandlerFactory.Create
   Return _textExtractionHandlerFactory.Create(file)
  End Function

  Public Async Function CreateAsync(ByVal file As MELVANIA.IO.IFile, ByVal cancellationToken As System.Threading.CancellationToken) As System.Threading.Tasks.Task(Of MELVANIA.Documents.Handlers.ITextExtractionHandler) Implements MELVANIA.Documents.Handlers.ITextExtractionHandlerFactory.CreateAsync
   ' The cancellation token is passed through unchanged, and whatever the inner factory yields,
   ' Nothing included, is returned as is.
   Return Await _textExtractionHandlerFactory.CreateAsync(file, cancellationToken)
  End Function

 End Class
End Namespace
