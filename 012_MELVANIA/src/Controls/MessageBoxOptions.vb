' Holds the settings of a message box: which buttons, the default button, the image and an
' auto-close delay. The protected constructor copies all four values from any other
' IMessageBoxOptions implementation.
Imports System.Windows

Namespace Controls
Public Class MessageBoxOptions
  Implements IMessageBoxOptions
  Protected Sub New(options As IMessageBoxOptions)
    Button = options.Button
    DefaultButton = options.DefaultButton
    Image = options.Image
    AutoCloseDelay = options.AutoCloseDelay
  End Sub

  Public Sub New()
  End Sub

  Public Property Button As MessageBoxButton Implements IMessageBoxOptions.Button
  Public Property DefaultButton As MessageBoxButton Implements IMessageBoxOptions.DefaultButton
  Public Property Image As MessageBoxImage Implements IMessageBoxOptions.Image
  Public Property AutoCloseDelay As Integer Implements IMessageBoxOptions.AutoCloseDelay
End Class
End Namespace
