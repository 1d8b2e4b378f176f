' Maps object identifier strings to registered objects so they can be found again by identifier,
' in one shared dictionary guarded by SyncLock. Register, UnRegister and Find each take the lock
' and then call Purge, so Purge only runs under the lock. Purge drops entries whose reference or
' target is Nothing, but only once more than purgeInterval seconds have passed since the last
' sweep.
Imports System.Linq
Imports ObroFen.Common.Generic
Imports ObroFen.Interfaces

Namespace Collections
Public Class Instances

  Private Const purgeInterval As Integer = 60

  Private Shared _instances As New System.Collections.Generic.Dictionary(Of String, WeakReference(Of IObjectIdentifierSupport))
  Private Shared _lastPurgeTickCount As Date = Now

  Public Shared Function Find(key As String) As IObjectIdentifierSupport
    Dim result As IObjectIdentifierSupport
    SyncLock (_instances)
      Purge()
      ' A Nothing, empty or unknown key gives Nothing, and OrElse keeps a Nothing key away from
      ' ContainsKey.
      result = If(key = "" OrElse Not _instances.ContainsKey(key), Nothing, _instances.Item(key).Target)
    End SyncLock
    Return result
  End Function

  Private Shared Sub Purge()
    If (Now - _lastPurgeTickCount).TotalSeconds > purgeInterval Then
      ' Keys are copied to an array first because removing while enumerating the dictionary would
      ' throw.
      Dim query = (From item As KeyValuePair(Of String, WeakReference(Of IObjectIdentifierSupport)) In _instances
                   Where item.Value Is Nothing OrElse item.Value.Target Is Nothing
                   Select item.Key).ToArray
      For Each key As String In query
        _instances.Remove(key)
      Next
      _lastPurgeTickCount = Now
    End If
  End Sub

  Public Shared Sub Register([object] As IObjectIdentifierSupport)
    Dim key As String = If([object] Is Nothing, Nothing, [object].ObjectIdentifier)
    If key = "" Then
      Return
    End If

    SyncLock (_instances)
      Purge()
      ' A later object whose identifier is already present is ignored, and the first entry stays.
      If Not _instances.ContainsKey(key) Then
        _instances.Add(key, [object].WeakReferenceKey)
      End If
    End SyncLock
  End Sub

  Public Shared Sub UnRegister([object] As IObjectIdentifierSupport)
    SyncLock (_instances)
      Dim key As String = If([object] Is Nothing, Nothing, [object].ObjectIdentifier)
      Purge()
      If key <> "" Then
        _instances.Remove(key)
      End If
    End SyncLock
  End Sub

End Class
End Namespace
