' Declares delegate signatures shared by the library: a thread lookup, generic and by-reference
' event handlers and actions, a data formatting callback that may replace its data, and raise and
' list-change callbacks.
Namespace Common.Delegates

	<HideModuleName()>
	Public Module Delegates

#Region "Delegates"

		Public Delegate Function GetCurrentThreadMethod() As Global.System.Threading.Thread

		Public Delegate Sub GenericEventHandler(Of T)(ByVal sender As Object, ByVal e As T)
		''' <summary>
		''' Because e is passed ByRef, a handler can replace the event arguments object the caller
		''' sees afterwards.
		''' </summary>
		Public Delegate Sub ByRefEventHandler(Of TEventArgs As EventArgs)(ByVal sender As Object, ByRef e As TEventArgs)
		Public Delegate Sub ByRefAction(Of T)(ByRef arg As T)

		Public Delegate Sub DataFormatMethod(ByRef data As Object, ByVal parameters As Hashtable)

		Public Delegate Sub OnRaiseMethod(ByVal e As Lib04.Interfaces.IEventArgs)

		Public Delegate Sub OnListChangedEvent(ByVal e As System.ComponentModel.ListChangedEventArgs)

#End Region

	End Module

End Namespace
