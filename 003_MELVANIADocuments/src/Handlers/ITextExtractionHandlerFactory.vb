Imports System.IO
Imports System.Threading

Imports MELVANIA.Documents.Handlers

Namespace Handlers

  ''' <summary>
  ''' Builds a text extraction handler bound to one input file.
  ''' </summary>
  Public Interface ITextExtractionHandlerFactory

    Function Create(file As MELVANIA.IO.IFile) As ITextExtractionHandler

    ''' <summary>
    ''' Async counterpart of Create that accepts a cancellation token.
    ''' </summary>
    Function CreateAsync(file As MELVANIA.IO.IFile, cancellationToken As CancellationToken) As Task(Of ITextExtractionHandler)

  End Interface

End Namespace
