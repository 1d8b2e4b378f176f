' Declares the dialog contracts. A message handler takes a message, a title and options and
' returns a WPF MessageBoxResult. An input handler also takes a default response and returns a
' string; its options hold WinForms DialogResult buttons, a default button index and an owner
' window.
Imports System.Windows
Imports System.Windows.Forms

Namespace Controls
    Public Interface IInputBoxHandler
        Function Show(message As String, title As String, defaultResponse As String, options As IInputBoxOptions) As String
    End Interface
    Public Interface IMessageBoxHandler
        Function Show(message As String, title As String, options As IMessageBoxOptions) As MessageBoxResult
    End Interface
    Public Interface IMessageBoxOptions
        Property Button As MessageBoxButton
        Property DefaultButton As MessageBoxButton
        Property Image As MessageBoxImage
        Property AutoCloseDelay As Integer
    End Interface
    Public Interface IInputBoxOptions
        Property Button As DialogResult()
        Property DefaultButtonIndex As Integer
        Property Owner As IWin32Window
    End Interface
End Namespace
