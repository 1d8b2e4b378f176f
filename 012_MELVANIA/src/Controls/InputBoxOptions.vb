' Settings object for an input box: the buttons to show, the default button index and the owner
' window.
Imports System.Windows.Forms

Namespace Controls
Public Class InputBoxOptions
  Implements IInputBoxOptions

  Public Sub New()

  End Sub

  Public Sub New(ByVal options As InputBoxOptions)
    ' The array reference is copied, so the copy and the original share the same Button array.
    Button = options.Button
    DefaultButtonIndex = options.DefaultButtonIndex
    Owner = options.Owner
  End Sub

  Public Property Button As DialogResult() Implements IInputBoxOptions.Button
  Public Property DefaultButtonIndex As Integer Implements IInputBoxOptions.DefaultButtonIndex
  Public Property Owner As IWin32Window Implements IInputBoxOptions.Owner
End Class
End Namespace
