' Lets a caller ask CanHandleKeyEvent before passing a WPF KeyEventArgs to HandleKeyEvent.
Imports System.Windows.Input

Public Interface IKeyHandler
	Function CanHandleKeyEvent(e As KeyEventArgs) As Boolean
	Sub HandleKeyEvent(e As KeyEventArgs)
End Interface
