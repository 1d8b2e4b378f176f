' A three-level base for text extraction handlers. The non-generic class implements
' ITextExtractionHandler with an abstract ExtractText, an ExtractTextAsync that runs on the thread
' pool, and the dispose pattern. The two-parameter class adds a typed DocumentProvider, and the
' one-parameter class fixes the provider type to IInternalDocumentProvider(Of TDocument).
Namespace Handlers


  Public MustInherit Class TextExtractionHandlerBase(Of TDocument)
    Inherits TextExtractionHandlerBase(Of IInternalDocumentProvider(Of TDocument), TDocument)

    Protected Sub New(ByVal documentProvider As IInternalDocumentProvider(Of TDocument))
      MyBase.New(documentProvider)
    End Sub

  End Class

  Public MustInherit Class TextExtractionHandlerBase(Of TDocumentProvider As IInternalDocumentProvider(Of TDocument), TDocument)
    Inherits TextExtractionHandlerBase

    Public ReadOnly Property DocumentProvider As TDocumentProvider

    Protected Overrides Sub Dispose(disposing As Boolean)
      ' Only the reference is cleared here; BoundTextExtractionHandlerBase disposes the provider
      ' itself before this runs.
      _DocumentProvider = Nothing
    End Sub

    Protected Sub New(ByVal documentProvider As IInternalDocumentProvider(Of TDocument))
      ' DirectCast throws InvalidCastException when the provider is not a TDocumentProvider, so a
      ' wrong provider fails at construction rather than on first use.
      _DocumentProvider = DirectCast(documentProvider, TDocumentProvider)
    End Sub

  End Class

  Public MustInherit Class TextExtractionHandlerBase
    Implements ITextExtractionHandler

    Public MustOverride Function ExtractText(textExtractionOptions As ITextExtractionOptions) As String Implements ITextExtractionHandler.ExtractText

#Region "IDisposable Support"

    Private disposedValue As Boolean ' To detect redundant calls

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
      If (Not Me.disposedValue) Then
        disposedValue = True
      End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
      Dispose(True)
      GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "ExtractTextAsync (textExtractionOptions, cancellationToken)"

    Public Async Function ExtractTextAsync(ByVal textExtractionOptions As ITextExtractionOptions,
                                           ByVal cancellationToken As System.Threading.CancellationToken) As Task(Of String) Implements ITextExtractionHandler.ExtractTextAsync

      ' ExtractText runs synchronously on a pool thread. The token can cancel only before the work
      ' starts, because ExtractText never receives it.
      Return Await Task.Run(Function() As String

                              Return ExtractText(textExtractionOptions)

                            End Function, cancellationToken)

    End Function

#End Region

  End Class

End Namespace
