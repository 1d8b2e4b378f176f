' Subscribes or unsubscribes a CollectionChanged handler on a value only when it implements
' INotifyCollectionChanged. The Object overloads narrow the value and delegate to the typed ones,
' which do the actual AddHandler or RemoveHandler. The Boolean result reports whether the value
' was a non-null notifying collection.
Imports System.Collections.Specialized
Namespace Collections
Public NotInheritable Class CollectionChangedHandler

    Public Shared Function TryAddHandler(item As Object, handler As NotifyCollectionChangedEventHandler) As Boolean

        If item Is Nothing Then Return False

        Dim notifyingItem As INotifyCollectionChanged = TryCast(item, INotifyCollectionChanged)
        If notifyingItem IsNot Nothing Then
            ' notifyingItem is typed, so this call binds to the INotifyCollectionChanged overload rather
            ' than recursing.
            Return TryAddHandler(notifyingItem, handler)
        End If

        Return False
    End Function

    Public Shared Function TryAddHandler(item As INotifyCollectionChanged, handler As NotifyCollectionChangedEventHandler) As Boolean

        If item IsNot Nothing Then
            AddHandler item.CollectionChanged, handler
            Return True
        End If

        Return False
    End Function

    Public Shared Function TryRemoveHandler(item As Object, handler As NotifyCollectionChangedEventHandler) As Boolean

        If item Is Nothing Then Return False

        If TypeOf item Is INotifyCollectionChanged Then
            ' The TypeOf test guarantees TryCast succeeds, so the typed overload gets a non-null
            ' item and returns True.
            Return TryRemoveHandler(TryCast(item, INotifyCollectionChanged), handler)
        End If

        Return False
    End Function

    ''' <summary>
    ''' Returns True for any non-null item, whether or not handler was attached beforehand.
    ''' </summary>
    Public Shared Function TryRemoveHandler(item As INotifyCollectionChanged, handler As NotifyCollectionChangedEventHandler) As Boolean

        If item IsNot Nothing Then
            RemoveHandler item.CollectionChanged, handler
            Return True
        End If

        Return False
    End Function

End Class
End Namespace
