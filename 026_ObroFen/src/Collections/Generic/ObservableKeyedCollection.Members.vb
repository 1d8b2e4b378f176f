Namespace Collections.Generic
Partial Public MustInherit Class ObservableKeyedCollection(Of TKey, TValue)

    ''' <summary>
    ''' Nothing, one observer or an Object() of them (see AddObserverCore).
    ''' </summary>
    Private _observers As Object

    Private Function IObserverContainer_GetObservers(Of TObserver)() As IEnumerable(Of TObserver) Implements Interfaces.IObserverContainer.GetObservers
        Return GetObservers(Of TObserver)()
    End Function

    ''' <summary>
    ''' Removes the first observer that is observer or equals it; the array is replaced, never
    ''' written to, so a raise walking the old array is not disturbed.
    ''' </summary>
    Private Sub RemoveObserverCore(observer As Object)
        If observer Is Nothing OrElse _observers Is Nothing Then Return
        SyncLock SyncObject
            Dim observers = TryCast(_observers, Object())
            If observers Is Nothing Then
                If _observers Is observer OrElse _observers.Equals(observer) Then _observers = Nothing
                Return
            End If
            Dim index = Array.FindIndex(observers, Function(current) current Is observer OrElse (current IsNot Nothing AndAlso current.Equals(observer)))
            If index < 0 Then Return
            If observers.Length = 2 Then
                _observers = observers(1 - index)
            Else
                Dim rest(observers.Length - 2) As Object
                Array.Copy(observers, rest, index)
                Array.Copy(observers, index + 1, rest, index, observers.Length - index - 1)
                _observers = rest
            End If
        End SyncLock
    End Sub

    Partial Private Class ObservableKeyedCollectionImpl
        Private ReadOnly _getKeyForItem As Func(Of TValue, TKey)
    End Class

    Partial Private Class ObservableKeyedCollectionWithComparerImpl
        Private ReadOnly _comparer As IEqualityComparer(Of TKey)
    End Class

End Class
End Namespace
