Imports System.Threading

Namespace Handlers

  ''' <summary>
  ''' Disposable handler that copies the selected page numbers into a new IFile of the requested
  ''' MIME type.
  ''' </summary>
  Public Interface IPageExtractionHandler
    Inherits IDisposable

    Function ExtractPages(pageNumbers As IEnumerable(Of Integer), mimeType As String) As MELVANIA.IO.IFile
    ''' <summary>
    ''' The async form also accepts a sink for percentage progress reports and a cancellation token.
    ''' </summary>
    Function ExtractPagesAsync(pageNumbers As IEnumerable(Of Integer), mimeType As String, progress As IProgress(Of IPercentageReport), cancellationToken As CancellationToken) As Task(Of MELVANIA.IO.IFile)

  End Interface

End Namespace
