Imports System.Threading

Namespace Handlers

  ''' <summary>
  ''' Disposable handler that returns document text as a single string, scoped by the options passed
  ''' in.
  ''' </summary>
  Public Interface ITextExtractionHandler
    Inherits IDisposable

    Function ExtractText(textExtractionOptions As ITextExtractionOptions) As String

    ''' <summary>
    ''' Async counterpart of ExtractText that takes a cancellation token.
    ''' </summary>
    Function ExtractTextAsync(textExtractionOptions As ITextExtractionOptions, cancellationToken As CancellationToken) As Task(Of String)

  End Interface

End Namespace
