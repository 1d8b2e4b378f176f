' Undo provider list that also accepts new items through Add.
Namespace Interfaces
	Public Interface IUndoProviderListEx
		Inherits IUndoProviderList

		Sub Add(ByVal item As IUndoProvider)
	End Interface
End Namespace
