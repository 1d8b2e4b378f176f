' Extends the undo provider with availability checks, a capacity and AcceptChanges, whose mode
' defaults to complete.
Imports Lib04.Common.Enums.Enums
Namespace Interfaces
	Public Interface IUndoProviderList
		Inherits IUndoProvider

		ReadOnly Property CanRedo As Boolean
		ReadOnly Property CanUndo As Boolean
		Property Capacity As Integer
		Sub AcceptChanges(Optional ByVal mode As enumAcceptChangesMode = enumAcceptChangesMode.complete)
	End Interface
End Namespace
