' Extends the keyed collection so that observers are told about each change after it succeeds. All
' observers live in the single field _observers, which holds Nothing, one bare observer, or an
' Object array that is replaced by a longer copy under SyncObject. Each mutating override changes
' the base collection inside SyncObject, captures the affected items and indexes, and then
' notifies outside the lock. A stored observer is either an IKeyedCollectionObserver, which gets
' typed arguments, or a NotifyCollectionChangedEventHandler, which gets one shared event-args
' object. GetObservers walks nested observer containers breadth first.
Imports System.Collections.Specialized
Imports System.Runtime.CompilerServices
Imports ObroFen.Interfaces

Namespace Collections.Generic
Partial Public MustInherit Class ObservableKeyedCollection(Of TKey, TValue)
    Inherits KeyedCollection(Of TKey, TValue)
    Implements INotifyCollectionChanged, IObserverContainerImpl

    Protected Sub New()
    End Sub

    ''' <summary>
    ''' Mirrors the base factory but returns observable subclasses. The comparer subclass supplies
    ''' the given key comparer.
    ''' </summary>
    Public Shared Shadows Function CreateInstance( _
        getKeyForItem As Func(Of TValue, TKey), _
        Optional comparer As IEqualityComparer(Of TKey) = Nothing) _
        As ObservableKeyedCollection(Of TKey, TValue)

        If (comparer Is Nothing) Then
            Return New ObservableKeyedCollectionImpl(getKeyForItem)
        Else
            Return New ObservableKeyedCollectionWithComparerImpl(getKeyForItem, comparer)
        End If
    End Function

    Public Sub AddObserver(observer As IKeyedCollectionObserver)
        AddObserverCore(observer)
    End Sub

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Sub AddObserverCore(observer As Object)
        If (observer IsNot Nothing) Then
            SyncLock SyncObject
                If (_observers Is Nothing) Then
                    _observers = observer
                Else
                    Dim singleObserver As Object() = TryCast(_observers, Object())
                    If (singleObserver IsNot Nothing) Then
                        Dim oldLength = singleObserver.Length
                        Dim newList As Object() = New Object(oldLength) {}
                        Array.Copy(singleObserver, newList, oldLength)
                        newList(oldLength) = observer
                        _observers = newList
                    Else
                        _observers = New Object() _
                        { _
                            _observers, _
                            observer _
                        }
                    End If
                End If
            End SyncLock
        End If
    End Sub

    Public Custom Event CollectionChanged As NotifyCollectionChangedEventHandler Implements INotifyCollectionChanged.CollectionChanged
        AddHandler(handler As NotifyCollectionChangedEventHandler)
            If (handler IsNot Nothing) Then
                Dim newObserver As Object
                ' When the handler's target is an IKeyedCollectionObserver, the target object is
                ' stored rather than the delegate. That object then receives the typed callback,
                ' just as it would after AddObserver.
                If (TypeOf handler.Target Is IKeyedCollectionObserver) Then
                    newObserver = handler.Target
                Else
                    newObserver = handler
                End If
                AddObserverCore(newObserver)
            End If
        End AddHandler

        RemoveHandler(handler As NotifyCollectionChangedEventHandler)
            Dim newObserver As Object
            ' The same mapping as in AddHandler is applied, so removal looks for exactly what
            ' AddHandler stored.
            If (TypeOf handler.Target Is IKeyedCollectionObserver) Then
                newObserver = handler.Target
            Else
                newObserver = handler
            End If
            RemoveObserverCore(newObserver)
        End RemoveHandler

        RaiseEvent(sender As Object, e As NotifyCollectionChangedEventArgs)
        End RaiseEvent
    End Event

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Shared Function CompareObservers(x As Object, y As Object) As Boolean
        ' Reference identity is tried first, then Equals is called on whichever argument is not
        ' Nothing. Two Nothing values compare equal, and an exception thrown by Equals counts as
        ' not equal.
        Try
            Return ((x Is y) OrElse _
                    If(x IsNot Nothing, x.Equals(y), y.Equals(x)))
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Yields every observer, including those that are themselves containers. Each container is
    ''' also queued, so its own observers follow level by level. The observer and observers locals
    ''' are reused as output slots, and the returned count decides which one is read.
    ''' </summary>
    Public Iterator Function GetObservers() As IEnumerable Implements IObserverContainerImpl.GetObservers
        Dim observer As Object = Nothing
        Dim observers As Object() = Nothing
        Dim containers As New Queue(Of IObserverContainerImpl)()
        containers.Enqueue(Me)

        Do While (containers.Count <> 0)
            Dim count = containers.Dequeue().GetObservers(observer, observers)
            If (count = 0) Then Continue Do

            If (count = 1) Then
                If (TypeOf observer Is IObserverContainerImpl) Then
                    containers.Enqueue(DirectCast(observer, IObserverContainerImpl))
                End If
                Yield observer
            Else
                For i = 0 To (observers.Length - 1)
                    observer = observers(i)
                    If (TypeOf observer Is IObserverContainerImpl) Then
                        containers.Enqueue(DirectCast(observer, IObserverContainerImpl))
                    End If
                    Yield observer
                Next
            End If
        Loop
    End Function

    ''' <summary>
    ''' Yields only observers of type TObserver. Because of the ElseIf, a matching observer that is
    ''' also a container is yielded but not searched.
    ''' </summary>
    Public Iterator Function GetObservers(Of TObserver)() As IEnumerable(Of TObserver)
        Dim observer As Object = Nothing
        Dim observers As Object() = Nothing
        Dim containers As New Queue(Of IObserverContainerImpl)()
        containers.Enqueue(Me)

        Do While (containers.Count <> 0)
            Dim count = containers.Dequeue().GetObservers(observer, observers)
            If (count = 0) Then Continue Do

            If (count = 1) Then
                If (TypeOf observer Is TObserver) Then
                    Yield CType(observer, TObserver)
                ElseIf (TypeOf observer Is IObserverContainerImpl) Then
                    containers.Enqueue(DirectCast(observer, IObserverContainerImpl))
                End If
            Else
                For i = 0 To (observers.Length - 1)
                    observer = observers(i)
                    If (TypeOf observer Is TObserver) Then
                        Yield CType(observer, TObserver)
                    ElseIf (TypeOf observer Is IObserverContainerImpl) Then
                        containers.Enqueue(DirectCast(observer, IObserverContainerImpl))
                    End If
                Next
            End If
        Loop
    End Function

    ''' <summary>
    ''' Nothing gives 0. A bare observer is written to observer and gives 1. An array is written to
    ''' observers and gives its length. The array reference is handed out directly, and later adds
    ''' replace the field rather than the array, so it stays a stable snapshot.
    ''' </summary>
    Private Function GetObservers(ByRef observer As Object, ByRef observers As Object()) As Integer Implements IObserverContainerImpl.GetObservers
        If (_observers Is Nothing) Then
            Return 0
        ElseIf (TypeOf _observers Is Object()) Then
            observers = DirectCast(_observers, Object())
            Return observers.Length
        Else
            observer = _observers
            Return 1
        End If
    End Function

    Protected Overridable Sub OnCollectionChanged(action As NotifyCollectionChangedAction, changedItems As IList(Of TValue), startingIndex As Integer, _
                Optional oldItems As IList(Of TValue) = Nothing, Optional oldIndex As Integer = 0)

        ' _observers is read once. Observers added while notifications are running are not called
        ' for this change.
        Dim observer = _observers
        If (observer Is Nothing) Then Return

        Dim observers = TryCast(observer, Object())

        ' One event-args object is built here and shared by every delegate observer. Typed
        ' observers instead get the raw arguments.
        Dim e As NotifyCollectionChangedEventArgs

        Select Case action
            Case NotifyCollectionChangedAction.Add,
                 NotifyCollectionChangedAction.Remove
                e = New NotifyCollectionChangedEventArgs(
                                    action,
                                    changedItems,
                                    startingIndex
                               )

            ' Move args carry the moved items, the new index and the old index.
            Case NotifyCollectionChangedAction.Move
                e = New NotifyCollectionChangedEventArgs(
                                    action,
                                    changedItems,
                                    startingIndex,
                                    oldIndex
                               )

            ' Replace args take the new items before the old items, followed by the index.
            Case NotifyCollectionChangedAction.Replace
                e = New NotifyCollectionChangedEventArgs(
                                    action,
                                    changedItems,
                                    oldItems,
                                    startingIndex
                               )

            ' Reset args carry no items, because NotifyCollectionChangedEventArgs rejects items
            ' for Reset. Only typed observers see the items that Clear passes in.
            Case NotifyCollectionChangedAction.Reset
                e = New NotifyCollectionChangedEventArgs(
                                    action
                               )
            Case Else
                ' An unknown action leaves e as Nothing, so delegate observers are skipped for it.
                e = Nothing
        End Select

        If (observers Is Nothing) Then
            OnCollectionChanged(
                          observer, action, changedItems, startingIndex, oldItems, oldIndex, e)
        Else
            For i = 0 To (observers.Length - 1)
                OnCollectionChanged(
                              observers(i), action, changedItems, startingIndex, oldItems, oldIndex, e)
            Next
        End If
    End Sub

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Sub OnCollectionChanged(observer As Object, action As NotifyCollectionChangedAction, changedItems As IList(Of TValue), startingIndex As Integer, oldItems As IList(Of TValue), oldIndex As Integer, e As NotifyCollectionChangedEventArgs)
        ' Any exception from an observer is swallowed. A failing observer does not stop the
        ' others, and it does not undo or fail the change.
        Try
            Dim keyedCollectionObserver = TryCast(observer, IKeyedCollectionObserver)
            If (keyedCollectionObserver IsNot Nothing) Then
                Select Case action
                    Case NotifyCollectionChangedAction.Replace
                        ' Typed observers get the new items, then the old items, then the index.
                        keyedCollectionObserver.
                            CollectionChanged(
                                    Me,
                                    NotifyCollectionChangedAction.Replace,
                                    changedItems,
                                    oldItems,
                                    startingIndex
                                )

                    Case NotifyCollectionChangedAction.Move
                        keyedCollectionObserver.
                            CollectionChanged(
                                    Me,
                                    NotifyCollectionChangedAction.Move,
                                    changedItems,
                                    startingIndex,
                                    oldIndex
                                )

                    Case Else
                        ' Add, Remove and Reset go through here with the changed items and
                        ' starting index. For a Reset raised by Clear, that means the removed
                        ' items and index 0.
                        keyedCollectionObserver.
                            CollectionChanged(
                                    Me,
                                    action,
                                    changedItems,
                                    startingIndex
                                )
                End Select
            Else
                If (e IsNot Nothing) Then _
                    DirectCast(observer, NotifyCollectionChangedEventHandler) _
                        .Invoke(Me, e)
            End If
        Catch
        End Try
    End Sub

    Public Sub RemoveObserver(observer As IKeyedCollectionObserver)
        RemoveObserverCore(observer)
    End Sub

    ''' <summary>
    ''' Count is read inside the same lock as the add and reported as the new item's starting index.
    ''' Observers are only called after SyncObject is released.
    ''' </summary>
    Protected Overrides Function TryAdd(key As TKey, value As TValue, keyComparer As IEqualityComparer(Of TKey), valueComparer As IEqualityComparer(Of TValue)) As Boolean
        Dim oldSize As Integer
        Dim changedItems As IList(Of TValue)
        SyncLock SyncObject
            oldSize = Count
            changedItems =
                   If(MyBase.TryAdd(key, value, keyComparer, valueComparer),
                      ToList(value),
                      Nothing)
        End SyncLock

        If (changedItems Is Nothing) Then
            Return False
        End If

        OnCollectionChanged(
                    NotifyCollectionChangedAction.Add,
                    changedItems,
                    oldSize
               )
        Return True
    End Function

    Protected Overrides Function TryInsertAt(index As Integer, key As TKey, value As TValue) As Boolean
        Dim changedItems As IList(Of TValue)
        ' The index is checked once outside the lock and again inside it. If the collection
        ' shrinks in between, the loop retries and can end in the append path. For example, index
        ' 5 with Count 5 becomes TryAdd, which reports index 5.
        Do
            If (index >= Count) Then
                Return TryAdd(key, value, GetKeyComparer(), GetValueComparer())
            End If

            SyncLock SyncObject
                If (index < Count) Then
                    changedItems =
                            If(MyBase.TryInsertAt(index, key, value),
                               ToList(value),
                               Nothing)
                    Exit Do
                End If
            End SyncLock
        Loop

        If (changedItems Is Nothing) Then
            Return False
        End If

        OnCollectionChanged(
                    NotifyCollectionChangedAction.Add,
                    changedItems,
                    index
               )
        Return True
    End Function

    Public Overrides Sub Move(oldIndex As Integer, newIndex As Integer)
        Dim item As TValue
        ' The moved item is read at newIndex inside the same lock, so the reported item is the one
        ' the move placed there.
        SyncLock SyncObject
            MyBase.Move(oldIndex, newIndex)
            item = GetValueAt(newIndex)
        End SyncLock
        OnCollectionChanged(
            NotifyCollectionChangedAction.Move,
            ToList(item),
            newIndex,
            oldIndex:=oldIndex
        )
    End Sub

    Protected Overrides Function SetAt(index As Integer, key As TKey, value As TValue) As Boolean
        Dim oldValue As TValue
        Dim result As Boolean

        Do
            ' Setting at or past the end becomes an add and is reported as Add, not Replace.
            If (index >= Count) Then
                Return TryAdd(key, value, GetKeyComparer(), GetValueComparer())
            End If

            SyncLock SyncObject
                If (index < Count) Then
                    ' The old value is captured before the base replaces it, because it is needed
                    ' for the oldItems of the Replace notification.
                    oldValue = GetValueAt(index)
                    result = MyBase.SetAt(index, key, value)
                    Exit Do
                End If
            End SyncLock
        Loop

        If (result) Then
            OnCollectionChanged(NotifyCollectionChangedAction.Replace, ToList(value), index, oldItems:=ToList(oldValue))
        End If
        Return result
    End Function

    Public Overrides Sub Clear()
        Dim oldItems As List(Of TValue)

        ' The items are copied before the base clears them. A Reset is raised even when the
        ' collection was already empty.
        SyncLock SyncObject
            oldItems = Me.ToList()
            MyBase.Clear()
        End SyncLock

        OnCollectionChanged(NotifyCollectionChangedAction.Reset, oldItems, 0, oldItems)
    End Sub

    Public Overrides Function RemoveAt(index As Integer) As Boolean
        Dim oldItems As IList(Of TValue)
        SyncLock SyncObject
            ' The item is read before removal because the position no longer holds it afterwards.
            Dim item = GetValueAt(index)
            oldItems = If(MyBase.RemoveAt(index),
                          ToList(item),
                          Nothing)
        End SyncLock

        If (oldItems Is Nothing) Then
            Return False
        End If

        OnCollectionChanged(NotifyCollectionChangedAction.Remove, oldItems, index, oldItems)
        Return True
    End Function

    Public Overrides Function RemoveKey(key As TKey) As Boolean
        Dim oldItems As IList(Of TValue)
        Dim index As Integer

        SyncLock SyncObject
            Dim bucketIndex As Integer, entryIndex As Integer
            Dim valueHashCode = 0

            ' ANDing with Integer.MaxValue clears the sign bit, so the bucket falls in 0 to
            ' Capacity minus 1. For example, hash -7 becomes 2147483641, and with capacity 16 that
            ' gives bucket 9.
            Dim bucketCapacity = Capacity
            Dim keyHashCode = GetHashCode(key, GetKeyComparer())
            bucketIndex = (keyHashCode And Integer.MaxValue) Mod bucketCapacity
            index = GetEntryIndex(key, keyHashCode, bucketIndex, entryIndex)

            ' Returning here also releases SyncObject, and no notification is raised for a missing
            ' key.
            If (index = -1) Then Return False

            Dim value = GetValueAt(index)
            ' The value's own hash and bucket are needed because the removal below also updates
            ' the value's entry.
            valueHashCode = GetHashCode(value, GetValueComparer())

            Dim valueBucketIndex As Integer
            valueBucketIndex = (valueHashCode And Integer.MaxValue) Mod bucketCapacity

            '// find index of value in case it is deleted already
            Dim valueIndex = 0
            ' When the value lookup does not land on the same position as the key lookup, nothing
            ' is removed and False is returned without a notification.
            If (GetEntryIndex(value, valueHashCode, valueBucketIndex, valueIndex) <> index) Then
                oldItems = Nothing
            Else
                oldItems =
                     If(RemoveAt(index, bucketIndex, entryIndex, valueBucketIndex, valueIndex),
                        ToList(value),
                        Nothing)
            End If
        End SyncLock

        If (oldItems Is Nothing) Then
            Return False
        End If

        OnCollectionChanged(NotifyCollectionChangedAction.Remove, oldItems, index, oldItems)
        Return True
    End Function

    Public Overrides Function RemoveValue(value As TValue) As Boolean
        Dim index As Integer
        Dim oldItems As IList(Of TValue)

        SyncLock SyncObject
            ' The index is taken before removal because the value has no position afterwards, and
            ' that index is the one reported.
            index = GetIndexOfValue(value)
            oldItems =
                   If(MyBase.RemoveValue(value),
                      ToList(value),
                      Nothing)
        End SyncLock

        If (oldItems Is Nothing) Then
            Return False
        End If

        OnCollectionChanged(NotifyCollectionChangedAction.Remove, oldItems, index, oldItems)
        Return True
    End Function

    ''' <summary>
    ''' Wraps one value in a single-element list for the notification arguments. It takes a
    ''' parameter, so the parameterless Me.ToList() in Clear resolves elsewhere.
    ''' </summary>
    Private Shared Overloads Function ToList(ByVal value As TValue) As List(Of TValue)
        Return New List(Of TValue)(1) From {value}
    End Function

    Partial Private Class ObservableKeyedCollectionImpl
        Inherits ObservableKeyedCollection(Of TKey, TValue)

        Public Sub New(getKeyForItem As Func(Of TValue, TKey))
            ' The delegate is stored as given and is first invoked when a key is needed.
            _getKeyForItem = getKeyForItem
        End Sub

        Protected Overrides Function GetKeyForItem(item As TValue) As TKey
            Return _getKeyForItem.Invoke(item)
        End Function
    End Class

    Partial Private Class ObservableKeyedCollectionWithComparerImpl
        Inherits ObservableKeyedCollectionImpl

        Public Sub New(getKeyForItem As Func(Of TValue, TKey), comparer As IEqualityComparer(Of TKey))
            MyBase.New(getKeyForItem)
            _comparer = comparer
        End Sub

        Protected Overrides Function GetKeyComparer() As IEqualityComparer(Of TKey)
            Return _comparer
        End Function
    End Class
End Class
End Namespace
