' Scrolls a ByRef rectangle into view and links to a scrollable parent.
Imports System.Drawing

Namespace Interfaces
	Public Interface IScrollableControl
		Sub ScrollControlIntoView(ByRef rc As Rectangle)
		ReadOnly Property ParentScrollableControl As IScrollableControl
	End Interface
End Namespace
