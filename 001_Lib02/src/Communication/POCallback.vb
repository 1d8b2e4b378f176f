Imports System.ServiceModel
Imports Lib02.Common.Generic

Namespace Communication

	''' <summary>
	''' Callbacks run on a pool thread instead of being posted to the caller's synchronization
	''' context, so a blocked UI thread cannot stall them.
	''' </summary>
	<CallbackBehavior(UseSynchronizationContext:=False)>
	Public Class POCallback
		Implements IPatWinServiceWCFCallback


		Public Sub DispatchEvent(e As Protocol) Implements IPatWinServiceWCFCallback.DispatchEvent
			'is not receiving calls in server or client. Just for sending to server or client.
		End Sub

		Public Function DispatchServiceRequest(request As Protocol) As Protocol Implements IPatWinServiceWCFCallback.DispatchServiceRequest
			'is not receiving calls in server or client. Just for sending to server or client.
			Return Nothing
		End Function

	End Class


End Namespace
