' Converts the command a dialog closed with into a yes/no result. OK or Yes is True, whether the
' tag is a DevExpress MessageResult or a WPF MessageBoxResult.
Imports DevExpress.Mvvm

Namespace Mvvm
Public NotInheritable Class DialogWindow

  Public Shared Function GetResult(command As UICommand) As Boolean
    ' No command, an unrecognised tag, and every other result value all give False.
    If command Is Nothing Then Return False

    Dim tag = command.Tag
    If TypeOf tag Is MessageResult Then
      Dim result = CType(tag, MessageResult)
      If result = MessageResult.OK OrElse result = MessageResult.Yes Then Return True
    End If
    If TypeOf tag Is System.Windows.MessageBoxResult Then
      Dim result = CType(tag, System.Windows.MessageBoxResult)
      If result = System.Windows.MessageBoxResult.OK OrElse result = System.Windows.MessageBoxResult.Yes Then Return True
    End If
    Return False
  End Function

End Class
End Namespace
