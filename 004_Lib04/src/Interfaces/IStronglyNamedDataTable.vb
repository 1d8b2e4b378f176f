' Exposes InitClass and InitVars as public initialization calls.
Namespace Interfaces
	Public Interface IStronglyNamedDataTable
		Sub InitClass()
		Sub InitVars()
	End Interface
End Namespace
