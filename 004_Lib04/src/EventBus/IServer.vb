' Event bus server contract that dispatches events, and dispatches service requests whose results
' come back keyed by name.
Namespace EventBus

	Public Interface IServer

		Sub DispatchEvent(ByVal e As EventArgs)
		Function DispatchServiceRequest(ByVal request As EventArgs) As System.Collections.Generic.Dictionary(Of String, Object)

	End Interface

End Namespace
