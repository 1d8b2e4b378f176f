' Event argument contract with a handled flag, recurrence support and a nesting level that is set
' through the write-only NextLevel.
Namespace Interfaces

	Public Interface IEventArgs

		ReadOnly Property CurrentLevel As Integer

		Property Handled As Boolean
		ReadOnly Property SupportHandled As Boolean

		ReadOnly Property SupportRecurrences As Boolean

		WriteOnly Property NextLevel() As Integer

	End Interface

End Namespace
