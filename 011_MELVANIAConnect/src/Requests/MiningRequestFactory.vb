' Creates a mining request with its context and text set in one call.
Namespace Requests
Public Class MiningRequestFactory

  Public Shared Function Create(context As String, text As String) As MiningRequest
    Return New MiningRequest() With {.Context = context, .Text = text}
  End Function


End Class
End Namespace
