Imports System.Runtime.CompilerServices

Namespace Handlers.ITextExtractionHandlerExtensions

  Public Module ITextExtractionHandlerExtensions

#Region "CreateDefaultTextExtractionOptions"

    ''' <summary>
    ''' Each call builds a new options object covering Pages.Total, so callers never share one
    ''' options instance.
    ''' </summary>
    Private Function CreateDefaultTextExtractionOptions() As ITextExtractionOptions

      Return New TextExtractionOptions(Pages.Total)

    End Function

#End Region

#Region "ExtractText"

    ''' <summary>
    ''' Extracts the text of the current document.
    ''' </summary>
    ''' <param name="textExtractionHandler">The <see cref="ITextExtractionHandler"/> to operate on.</param>
    ''' <returns>The extracted text.</returns>
    ''' <remarks>Error handling is left up to the user!</remarks>
    <Extension()>
    Public Function ExtractText(ByVal textExtractionHandler As ITextExtractionHandler) As String

      ' This is equivalent to passing options for Pages.Total. Exceptions from the handler reach
      ' the caller unchanged.
      Return textExtractionHandler.ExtractText(CreateDefaultTextExtractionOptions)

    End Function

    ''' <summary>
    ''' Extracts the text of the current document asynchronously.
    ''' </summary>
    ''' <param name="textExtractionHandler">The <see cref="ITextExtractionHandler"/> to operate on.</param>
    ''' <param name="cancellationToken">The token to monitor for cancellation requests.</param>
    ''' <returns>A <see cref="Task"/> representing the asynchronous operation.<br/>
    ''' The extracted text.
    ''' </returns>
    ''' <remarks>Error handling is left up to the user!</remarks>
    <Extension()>
    Public Async Function ExtractTextAsync(ByVal textExtractionHandler As ITextExtractionHandler,
                                           ByVal cancellationToken As System.Threading.CancellationToken) As Task(Of String)

      ' This uses the same default options as ExtractText. Cancellation behavior depends on the
      ' handler's ExtractTextAsync.
      Return Await textExtractionHandler.ExtractTextAsync(CreateDefaultTextExtractionOptions, cancellationToken)

    End Function

#End Region

  End Module

End Namespace
