Imports System.IO
Imports System.Threading

Namespace Handlers

  ''' <summary>
  ''' Builds a page extraction handler bound to one input file.
  ''' </summary>
  Public Interface IPageExtractionHandlerFactory

    Function Create(file As MELVANIA.IO.IFile) As IPageExtractionHandler

    ''' <summary>
    ''' Async counterpart of Create, with a cancellation token.
    ''' </summary>
    Function CreateAsync(file As MELVANIA.IO.IFile, cancellationToken As CancellationToken) As Task(Of IPageExtractionHandler)

  End Interface

End Namespace
