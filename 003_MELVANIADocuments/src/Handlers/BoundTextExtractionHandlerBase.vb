' A text extraction handler that owns its document provider, so disposing the handler also
' disposes the provider.
Namespace Handlers


  Public MustInherit Class BoundTextExtractionHandlerBase(Of TDocumentProvider As {IDisposable, IInternalDocumentProvider(Of TDocument)}, TDocument)
    Inherits TextExtractionHandlerBase(Of TDocumentProvider, TDocument)

    Private disposedValue As Boolean ' To detect redundant calls

    Protected Overrides Sub Dispose(disposing As Boolean)
      If (Not disposedValue) Then
        ' If Disposing Is True, cleanup managed resources
        If (disposing = True) Then
          DocumentProvider?.Dispose()
        End If

        ' The provider is disposed before MyBase.Dispose runs because the base Dispose clears the
        ' DocumentProvider reference. In the other order, the provider would never be disposed.
        MyBase.Dispose(disposing)
        disposedValue = True
      End If
    End Sub

    Protected Sub New(ByVal documentProvider As IInternalDocumentProvider(Of TDocument))
      MyBase.New(documentProvider)
    End Sub

  End Class

End Namespace
