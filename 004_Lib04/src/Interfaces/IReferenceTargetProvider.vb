' Returns a list of reference targets of type T.
Namespace Interfaces
	Public Interface IReferenceTargetProvider(Of T)
		Function GetTargetList() As System.Collections.Generic.List(Of T)
	End Interface
End Namespace
