' Provides a target object and reports its initialization state, raising events when the target
' changes or initialization completes.
Namespace Interfaces
	Public Interface ITargetProvider

		Function GetTarget() As Object
		ReadOnly Property IsInitializationCompleted() As Boolean
		Event TargetChanged(ByVal sender As Object, ByVal e As IEventArgs)
		Event InitializationCompleted(ByVal sender As Object, ByVal e As IEventArgs)

	End Interface
End Namespace
