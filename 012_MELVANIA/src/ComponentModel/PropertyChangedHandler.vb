' Static helpers that attach or detach a PropertyChanged handler only when the object implements
' INotifyPropertyChanged, returning whether they did so. The Object overloads filter with TryCast
' and delegate to the typed overloads, so callers holding arbitrary items can use them without
' their own type checks.
Imports System.ComponentModel

Namespace ComponentModel
Public NotInheritable Class PropertyChangedHandler

  Public Shared Function TryAddHandler(ByVal item As Object,
                                       ByVal handler As PropertyChangedEventHandler) As Boolean
    If item Is Nothing Then Return False

    Dim npcItem As INotifyPropertyChanged = TryCast(item, INotifyPropertyChanged)

    ' Objects that do not raise property changes return False instead of throwing.
    If npcItem Is Nothing Then Return False

    Return TryAddHandler(npcItem, handler)
  End Function

  Public Shared Function TryAddHandler(ByVal item As INotifyPropertyChanged,
                                       ByVal handler As PropertyChangedEventHandler) As Boolean
    If item IsNot Nothing Then
      AddHandler item.PropertyChanged, handler
      Return True
    End If

    Return False
  End Function

  Public Shared Function TryRemoveHandler(ByVal item As Object,
                                          ByVal handler As PropertyChangedEventHandler) As Boolean

    If item Is Nothing Then Return False

    Dim npcItem As INotifyPropertyChanged = TryCast(item, INotifyPropertyChanged)

    If npcItem Is Nothing Then Return False

    Return TryRemoveHandler(npcItem, handler)
  End Function

  Public Shared Function TryRemoveHandler(ByVal item As INotifyPropertyChanged,
                                          ByVal handler As PropertyChangedEventHandler) As Boolean
    If item IsNot Nothing Then
      ' Returns True whether or not the handler was attached; removing an unattached delegate is a
      ' no-op.
      RemoveHandler item.PropertyChanged, handler
      Return True
    End If

    Return False
  End Function

End Class
End Namespace
