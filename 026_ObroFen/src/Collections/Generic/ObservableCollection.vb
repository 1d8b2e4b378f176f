' Extends the framework observable collection with an item-to-index dictionary that gives
' constant-time Contains and IndexOf, rejects Nothing and duplicate items, and keeps each stored
' index equal to the item's position. Each insert, move, remove, replace or clear first asks an
' overridable Allow hook, which refuses while sealed. It then runs the base change inside the
' two-action OnCollectionChanged overload, which captures the framework's notification, updates
' the dictionary, calls OnMapUpdated and the per-item events, and only then raises the captured
' CollectionChanged. SuspendEvents and ResumeEvents nest by counter, and changes made while
' suspended collapse into one Reset when the last ResumeEvents runs. A second class adds
' caller-supplied predicates through a self-referencing type parameter.
Imports System.Collections.Specialized
Imports System.Runtime.CompilerServices
Imports System.Windows.Data

Imports ObroFen.Interfaces
Imports ObroFen.Common.CommonFunctions


Namespace Collections.Generic

    ''' <summary>
    ''' Insert, remove and replace requests that fail a check (Nothing, duplicate, out-of-range
    ''' index, sealed, Allow hook False) are dropped without an exception. Add reaches InsertItem
    ''' with index Count, so adding an item already present does nothing.
    ''' </summary>
    Public Class ObservableCollection(Of TItem)
        Inherits System.Collections.ObjectModel.ObservableCollection(Of TItem)
        Implements IEventLock, ISealable, INotifyCollectionChanged

        ''' <summary>
        ''' Maps each stored item to its current position and is kept in step by every mutation.
        ''' Keys use the item's Equals and GetHashCode, so that equality defines a duplicate, and
        ''' Nothing cannot be a key.
        ''' </summary>
        Private _map As New Dictionary(Of TItem, Integer)
        ''' <summary>
        ''' Set when a change notification is swallowed during suspension; ResumeEvents turns it
        ''' into a single Reset.
        ''' </summary>
        Private _pendingPreviewCollectionChangedReset As Boolean = False
        ''' <summary>
        ''' Nesting depth of SuspendEvents; CollectionChanged is raised only at zero.
        ''' </summary>
        Protected _suspendEventsCounter As Integer = 0
        Private _isSealed As Boolean = False
        ''' <summary>
        ''' Key that Unseal must match; Nothing means the seal cannot be lifted.
        ''' </summary>
        Protected _unsealKey As Object = Nothing
        ''' <summary>
        ''' Backing delegate of the shadowing CollectionChanged event, separate from the base class
        ''' event's handlers.
        ''' </summary>
        Private _collectionChangedHandler As NotifyCollectionChangedEventHandler
        ''' <summary>
        ''' While a mutation lambda runs, the top entry captures the args the base class tries to
        ''' raise, so they can be sent after the map and item events are done. Its lock also guards
        ''' the suspension test in the override.
        ''' </summary>
        Private _onCollectionChangedCallbacks As New Stack(Of Action(Of NotifyCollectionChangedEventArgs))
        ''' <summary>
        ''' Shared Reset args reused for the catch-up notification after suspension.
        ''' </summary>
        Protected Shared ReadOnly _collectionChangedEventReset As NotifyCollectionChangedEventArgs = _collectionChangedReset

        ''' <summary>
        ''' Per-item change details for the four item events, built only through the factory methods
        ''' since the constructor is private. Fields a factory does not set keep their defaults,
        ''' e.g. OldIndex is 0 for an addition and NewItem is Nothing for a removal.
        ''' </summary>
        Public Class CollectionChangedEventArgs
            Inherits System.EventArgs
            Private _action As NotifyCollectionChangedAction
            Private _newIndex As Integer
            Private _newItem As TItem
            Private _oldIndex As Integer
            Private _oldItem As TItem

            Public Shared Function ItemAdded(ByVal newItem As TItem, ByVal newIndex As Integer) As CollectionChangedEventArgs
                Return New CollectionChangedEventArgs() With {
                        ._action = NotifyCollectionChangedAction.Add,
                        ._newItem = newItem,
                        ._newIndex = newIndex}
            End Function

            Public Shared Function ItemMoved(ByVal item As TItem, ByVal oldIndex As Integer, ByVal newIndex As Integer) As CollectionChangedEventArgs
                Return New CollectionChangedEventArgs() With {
                        ._action = NotifyCollectionChangedAction.Move,
                        ._newItem = item,
                        ._oldIndex = oldIndex,
                        ._newIndex = newIndex}
            End Function

            Public Shared Function ItemRemoved(ByVal oldItem As TItem, ByVal oldIndex As Integer) As CollectionChangedEventArgs
                Return New CollectionChangedEventArgs() With {
                        ._action = NotifyCollectionChangedAction.Remove,
                        ._oldItem = oldItem,
                        ._oldIndex = oldIndex}
            End Function

            ''' <summary>
            ''' The replaced position is stored only in NewIndex; OldIndex stays 0.
            ''' </summary>
            Public Shared Function ItemReplaced(ByVal oldItem As TItem, ByVal newItem As TItem, ByVal index As Integer) As CollectionChangedEventArgs
                Return New CollectionChangedEventArgs() With {
                        ._action = NotifyCollectionChangedAction.Replace,
                        ._oldItem = oldItem,
                        ._newItem = newItem,
                        ._newIndex = index}
            End Function

            Private Sub New()

            End Sub

            Public ReadOnly Property Action As NotifyCollectionChangedAction
                Get
                    Return _action
                End Get
            End Property

            ''' <summary>
            ''' Returns the new item, same as NewItem; for a removal it is the default value, so
            ''' handlers need OldItem.
            ''' </summary>
            Public ReadOnly Property Item As TItem
                Get
                    Return _newItem
                End Get
            End Property

            Public ReadOnly Property NewIndex As Integer
                Get
                    Return _newIndex
                End Get
            End Property

            Public ReadOnly Property NewItem As TItem
                Get
                    Return _newItem
                End Get
            End Property

            Public ReadOnly Property OldIndex As Integer
                Get
                    Return _oldIndex
                End Get
            End Property

            Public ReadOnly Property OldItem As TItem
                Get
                    Return _oldItem
                End Get
            End Property
        End Class

        ''' <summary>
        ''' The four item events are raised from the second action of the two-action
        ''' OnCollectionChanged, after the contents and map are updated and before
        ''' CollectionChanged. They are not gated by SuspendEvents, so they still fire while
        ''' suspended.
        ''' </summary>
        Public Event ItemAdded As EventHandler(Of CollectionChangedEventArgs)

        Protected Overridable Sub OnItemAdded(ByVal e As CollectionChangedEventArgs)
            RaiseEvent ItemAdded(Me, e)
        End Sub

        Public Event ItemMoved As EventHandler(Of CollectionChangedEventArgs)

        Protected Overridable Sub OnItemMoved(ByVal e As CollectionChangedEventArgs)
            RaiseEvent ItemMoved(Me, e)
        End Sub

        Public Event ItemRemoved As EventHandler(Of CollectionChangedEventArgs)

        Protected Overridable Sub OnItemRemoved(ByVal e As CollectionChangedEventArgs)
            RaiseEvent ItemRemoved(Me, e)
        End Sub

        Public Event ItemReplaced As EventHandler(Of CollectionChangedEventArgs)

        Protected Overridable Sub OnItemReplaced(ByVal e As CollectionChangedEventArgs)
            RaiseEvent ItemReplaced(Me, e)
        End Sub

        ''' <summary>
        ''' Raised just before a Reset is passed to CollectionChanged handlers, both for ClearItems
        ''' and for the catch-up after suspension.
        ''' </summary>
        Public Event PreviewCollectionChangedReset As EventHandler

        Protected Overridable Sub OnPreviewCollectionChangedReset()
            RaiseEvent PreviewCollectionChangedReset(Me, DefaultEventArgs)
        End Sub

        ''' <summary>
        ''' Only the call that brings the counter to zero can raise anything, and only if a change
        ''' was swallowed. Suspend, Suspend, Add, Resume leaves the counter at 1 and raises nothing;
        ''' the second Resume raises one Reset. Calls at zero are ignored.
        ''' </summary>
        Public Sub ResumeEvents() Implements IEventLock.ResumeEvents
            If _suspendEventsCounter > 0 Then
                _suspendEventsCounter -= 1
                If _suspendEventsCounter = 0 AndAlso _pendingPreviewCollectionChangedReset Then
                    ResumeEventsCore()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Sends one Reset in place of all changes made while suspended, so listeners must rebuild
        ''' from the current contents; it goes through the override so the preview reset fires too.
        ''' </summary>
        Protected Overridable Sub ResumeEventsCore()
            _pendingPreviewCollectionChangedReset = False
            OnCollectionChanged(_collectionChangedEventReset)
        End Sub

        Public Sub SuspendEvents() Implements IEventLock.SuspendEvents
            _suspendEventsCounter += 1
        End Sub

        ''' <summary>
        ''' True only while a non-Nothing key stored by Seal(key) is held.
        ''' </summary>
        Public Overridable ReadOnly Property CanUnseal As Boolean Implements ISealable.CanUnseal
            Get
                Return (_unsealKey IsNot Nothing)
            End Get
        End Property

        Public ReadOnly Property IsSealed As Boolean Implements ISealable.IsSealed
            Get
                Return _isSealed
            End Get
        End Property

        ''' <summary>
        ''' Stores no key; if none was stored before, CanUnseal is False and Unseal has no effect,
        ''' so the seal is permanent. An existing key is kept.
        ''' </summary>
        Overridable Sub Seal() Implements ISealable.Seal
            _isSealed = True
        End Sub

        ''' <summary>
        ''' Ignored when already sealed, so the first key stays in force; Seal(Nothing) gives a seal
        ''' that cannot be lifted.
        ''' </summary>
        Overridable Sub Seal(ByVal unsealKey As Object) Implements ISealable.Seal
            If Not _isSealed Then
                _isSealed = True
                _unsealKey = unsealKey
            End If
        End Sub

        ''' <summary>
        ''' Compares through the stored key's Equals; a wrong key, or no stored key, leaves the
        ''' collection sealed.
        ''' </summary>
        Overridable Sub Unseal(ByVal key As Object) Implements ISealable.Unseal
            If _unsealKey IsNot Nothing AndAlso _unsealKey.Equals(key) Then
                _isSealed = False
                _unsealKey = Nothing
            End If
        End Sub

        ''' <summary>
        ''' The Allow hooks are the points for vetoing changes, and these versions refuse only while
        ''' sealed. MoveItem asks AllowMoveItem, and SetItem asks both AllowRemoveItem and
        ''' AllowInsertItem.
        ''' </summary>
        Protected Overridable Function AllowClearItems() As Boolean
            Return Not _isSealed
        End Function

        Protected Overridable Function AllowInsertItem(ByVal item As TItem) As Boolean
            Return Not _isSealed
        End Function

        Protected Overridable Function AllowMoveItem(ByVal item As TItem) As Boolean
            Return Not _isSealed
        End Function

        Protected Overridable Function AllowRemoveItem(ByVal item As TItem) As Boolean
            Return Not _isSealed
        End Function

        ''' <summary>
        ''' Snapshots the items first so the removal events can still report them, each at index 0
        ''' as if taken from the front one by one: [a, b, c] gives ItemRemoved(a, 0), (b, 0), (c,
        ''' 0). The base clear yields a Reset, so the preview reset fires after these events and
        ''' before CollectionChanged. OnMapUpdated is not called.
        ''' </summary>
        Protected Overrides Sub ClearItems()
            If AllowClearItems() Then
                Dim items As TItem() = Me.ToArray
                OnCollectionChanged(Sub()
                                        MyBase.ClearItems()
                                        _map.Clear()
                                    End Sub, Sub()
                                                 For Each item As TItem In items
                                                     OnItemRemoved(CollectionChangedEventArgs.ItemRemoved(item, 0))
                                                 Next
                                             End Sub)
            End If
        End Sub

        ''' <summary>
        ''' Nothing and items already in the map are dropped before the Allow hook is asked.
        ''' </summary>
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal newItem As TItem)
            If newItem IsNot Nothing AndAlso Not _map.ContainsKey(newItem) AndAlso AllowInsertItem(newItem) Then
                OnCollectionChanged(Sub()
                                        ' Out-of-range indexes are clamped rather than rejected:
                                        ' inserting at 10 into two items appends at 2, and -1
                                        ' inserts at 0. Both lambdas share the index variable, so
                                        ' the second one sees the clamped value.
                                        index = Math.Max(Math.Min(index, Me.Count), 0)
                                        MyInsertItem(index, newItem)
                                        _map.Add(newItem, index)
                                        ' Items after the insertion point each moved up one: [a,
                                        ' b] with x inserted at 1 gives [a, x, b], x maps to 1,
                                        ' and UpdateMap(2, 2) sets b to 2.
                                        UpdateMap(index + 1, Count - 1)
                                    End Sub, Sub()
                                                 ' The reported range starts at the new item itself,
                                                 ' so the example gives OnMapUpdated(1, 2).
                                                 OnMapUpdated(index, Count - 1)
                                                 OnItemAdded(CollectionChangedEventArgs.ItemAdded(newItem, IndexOf(newItem)))
                                             End Sub)
            End If
        End Sub

        Protected Overrides Sub MoveItem(ByVal oldIndex As Integer, ByVal newIndex As Integer)
            ' Args are built before the move, so they record the item that was at oldIndex.
            Dim newEvent As CollectionChangedEventArgs = CollectionChangedEventArgs.ItemMoved(MyBase.Item(oldIndex), oldIndex, newIndex)
            If AllowMoveItem(newEvent.NewItem) Then
                ' Only positions between the two indexes shift: moving index 3 to 1 in [a, b, c,
                ' d] gives [a, d, b, c] and rewrites entries 1 to 3.
                Dim startIdx As Integer = Math.Min(oldIndex, newIndex)
                Dim endIdx As Integer = Math.Max(oldIndex, newIndex)
                OnCollectionChanged(Sub()
                                        MyMoveItem(oldIndex, newIndex)
                                        UpdateMap(startIdx, endIdx)
                                    End Sub, Sub()
                                                 OnMapUpdated(startIdx, endIdx)
                                                 OnItemMoved(newEvent)
                                             End Sub)
            End If
        End Sub

        ''' <summary>
        ''' Out-of-range indexes are ignored.
        ''' </summary>
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            If index >= 0 AndAlso index < Count Then
                Dim newEvent As CollectionChangedEventArgs = CollectionChangedEventArgs.ItemRemoved(MyBase.Item(index), index)
                If AllowRemoveItem(newEvent.OldItem) Then
                    OnCollectionChanged(Sub()
                                            ' The removed item's entry is dropped while the args
                                            ' still hold the item.
                                            _map.Remove(newEvent.OldItem)
                                            MyRemoveItem(index)
                                            ' Later items are renumbered down: removing index 0
                                            ' from [a, b, c] leaves b at 0 and c at 1. Removing
                                            ' the last item gives an empty range (end below
                                            ' start), so no entry changes and OnMapUpdated
                                            ' receives end < start.
                                            UpdateMap(index, Count - 1)
                                        End Sub, Sub()
                                                     OnMapUpdated(index, Count - 1)
                                                     OnItemRemoved(newEvent)
                                                 End Sub)
                End If
            End If
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal newItem As TItem)
            ' Needs an in-range index and a non-Nothing item not already present, so putting an
            ' item back at its own index is ignored, as is moving an existing item by assignment.
            If index >= 0 AndAlso index < Count AndAlso newItem IsNot Nothing AndAlso Not _map.ContainsKey(newItem) Then
                Dim oldItem As TItem = MyBase.Item(index)
                ' A replacement counts as a removal plus an insertion, so both hooks must agree.
                If AllowRemoveItem(oldItem) AndAlso AllowInsertItem(newItem) Then
                    OnCollectionChanged(Sub()
                                            _map.Remove(oldItem)
                                            MySetItem(index, newItem)
                                            ' Only this position changes, so no other entry needs
                                            ' renumbering.
                                            _map.Add(newItem, index)
                                        End Sub, Sub()
                                                     OnMapUpdated(index, index)
                                                     OnItemReplaced(CollectionChangedEventArgs.ItemReplaced(oldItem, newItem, index))
                                                 End Sub)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Hook called after the map changes, with the inclusive range of positions whose entries
        ''' were rewritten; end can be below start when the last item was removed. Runs before the
        ''' item event and CollectionChanged.
        ''' </summary>
        Protected Overridable Sub OnMapUpdated(ByVal startIndex As Integer, ByVal endIndex As Integer)
        End Sub

        ''' <summary>
        ''' Rewrites the entry for each position in the inclusive range from the current contents;
        ''' an empty range does nothing.
        ''' </summary>
        Protected Sub UpdateMap(ByVal startIndex As Integer, ByVal endIndex As Integer)
            For i As Integer = startIndex To endIndex
                _map(MyBase.Item(i)) = i
            Next
        End Sub

        ''' <summary>
        ''' Default property, so coll(item) returns membership through a dictionary lookup, False
        ''' for Nothing.
        ''' </summary>
        Default Public ReadOnly Property Contains(ByVal item As TItem) As Boolean
            Get
                Return If(item IsNot Nothing, _map.ContainsKey(item), False)
            End Get
        End Property

        ''' <summary>
        ''' Dictionary lookup, -1 for Nothing or an absent item.
        ''' </summary>
        Public Overridable ReadOnly Property IndexOf(ByVal item As TItem) As Integer
            Get
                If item Is Nothing OrElse Not _map.ContainsKey(item) Then
                    Return -1
                End If
                Return _map(item)
            End Get
        End Property

        ''' <summary>
        ''' Called by the base class for every change. Inside a two-action mutation the args go to
        ''' the innermost capture callback and raising is deferred. Otherwise they are raised at
        ''' once, or, while suspended, only the pending flag is set.
        ''' </summary>
        Protected Overrides Sub OnCollectionChanged(ByVal e As NotifyCollectionChangedEventArgs)
            Dim base As Boolean
            SyncLock _onCollectionChangedCallbacks
                base = (_suspendEventsCounter = 0)
                If base AndAlso _onCollectionChangedCallbacks.Count > 0 Then
                    ' Peek hands the args to the innermost operation if mutations nest.
                    _onCollectionChangedCallbacks.Peek().Invoke(e)
                    Return
                End If
            End SyncLock
            If base Then
                _pendingPreviewCollectionChangedReset = False
                If e.Action = NotifyCollectionChangedAction.Reset Then
                    OnPreviewCollectionChangedReset()
                End If
                ' Raises the base class event for its subscribers, then the shadowing event used
                ' through INotifyCollectionChanged.
                MyBase.OnCollectionChanged(e)
                RaiseEvent CollectionChanged(Me, e)
            Else
                _pendingPreviewCollectionChangedReset = True
            End If
        End Sub

        ''' <summary>
        ''' Runs one mutation under a lock on the collection. firingAction changes data and map
        ''' while a capture callback is pushed, and that callback is popped even if the action
        ''' throws. Then raiseEventAction sends OnMapUpdated and the item events, and the captured
        ''' args, if any, go out last. When suspended nothing is captured, so only item events go
        ''' out.
        ''' </summary>
        Private Overloads Sub OnCollectionChanged(ByVal collectionChangedFiringAction As Action, ByVal raiseEventAction As Action)
            SyncLock Me
                Dim changedEventArgs As NotifyCollectionChangedEventArgs = Nothing
                SyncLock _onCollectionChangedCallbacks
                    Try
                        _onCollectionChangedCallbacks.Push(Sub(e As NotifyCollectionChangedEventArgs)
                                                               changedEventArgs = e
                                                           End Sub)
                        collectionChangedFiringAction()
                    Finally
                        _onCollectionChangedCallbacks.Pop()
                    End Try
                End SyncLock
                raiseEventAction()
                If changedEventArgs IsNot Nothing Then
                    ' A captured Reset from ClearItems gets its preview event here, since this
                    ' path does not reach the override's own preview call.
                    If changedEventArgs.Action = NotifyCollectionChangedAction.Reset Then
                        OnPreviewCollectionChangedReset()
                    End If
                    MyBase.OnCollectionChanged(changedEventArgs)
                    RaiseEvent CollectionChanged(Me, changedEventArgs)
                End If
            End SyncLock
        End Sub

        ''' <summary>
        ''' Shadows the base event and implements INotifyCollectionChanged.CollectionChanged, so
        ''' code subscribing through the interface, as bindings do, gets this event rather than the
        ''' base one.
        ''' </summary>
        Public Shadows Custom Event CollectionChanged As NotifyCollectionChangedEventHandler Implements INotifyCollectionChanged.CollectionChanged
            AddHandler(ByVal value As NotifyCollectionChangedEventHandler)
                If _collectionChangedHandler Is Nothing Then
                    _collectionChangedHandler = value
                Else
                    _collectionChangedHandler = CType([Delegate].Combine(_collectionChangedHandler, value), NotifyCollectionChangedEventHandler)
                End If
            End AddHandler

            RemoveHandler(ByVal value As NotifyCollectionChangedEventHandler)
                ' Sets the backing delegate to Nothing once no handlers remain, so raising stops
                ' at the Nothing check.
                If _collectionChangedHandler IsNot Nothing Then
                    _collectionChangedHandler = CType([Delegate].Remove(_collectionChangedHandler, value), NotifyCollectionChangedEventHandler)
                    If _collectionChangedHandler IsNot Nothing Then
                        Dim invoc As [Delegate]() = _collectionChangedHandler.GetInvocationList
                        If invoc Is Nothing OrElse invoc.Length = 0 Then
                            _collectionChangedHandler = Nothing
                        End If
                    End If
                End If
            End RemoveHandler

            RaiseEvent(ByVal sender As Object, ByVal e As NotifyCollectionChangedEventArgs)
                ' Nothing is delivered while suspended. Each handler in the invocation list is
                ' called separately, so an exception from one is swallowed and the rest still run.
                If _collectionChangedHandler IsNot Nothing AndAlso _suspendEventsCounter = 0 Then
                    Dim d As [Delegate]() = _collectionChangedHandler.GetInvocationList
                    For i As Integer = 0 To d.Length - 1
                        Dim handler As NotifyCollectionChangedEventHandler = CType(d(i), NotifyCollectionChangedEventHandler)
                        Dim control As System.Windows.Forms.Control = Nothing
                        Try
                            ' A handler whose target is a Windows Forms control needing Invoke
                            ' goes through that control's Invoke. When
                            ' InvokeOnForeignCollectionView returns True the handler counts as
                            ' delivered, and any other handler is passed to
                            ' CollectionChangedThreadSafe directly.
                            If TryDirectCast(handler.Target, control) AndAlso control.InvokeRequired Then
                                CollectionChangedThreadSafe(AddressOf control.Invoke, handler, Me, e, False)
                            ElseIf InvokeOnForeignCollectionView(handler, e) Then
                            Else
                                CollectionChangedThreadSafe(handler, Me, e, False)
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                End If
            End RaiseEvent
        End Event

        ''' <summary>
        ''' Type test and cast in one step; result is left untouched when obj is Nothing or of
        ''' another type.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Shared Function TryDirectCast(Of T As Class)(ByVal obj As Object, ByRef result As T) As Boolean
            If obj IsNot Nothing AndAlso TypeOf obj Is T Then
                result = CType(obj, T)
                Return True
            End If
            Return False
        End Function

#Region " Abstract class accessors "

        ''' <summary>
        ''' These wrappers call the framework implementations non-virtually, so the mutation lambdas
        ''' change the data without re-entering this class's overrides and their checks.
        ''' </summary>
        Private Sub MyInsertItem(ByVal index As Integer, ByVal Item As TItem)
            MyBase.InsertItem(index, Item)
        End Sub

        Private Sub MyMoveItem(ByVal oldIndex As Integer, ByVal newIndex As Integer)
            MyBase.MoveItem(oldIndex, newIndex)
        End Sub

        Private Sub MyRemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
        End Sub

        Private Sub MySetItem(ByVal index As Integer, ByVal newItem As TItem)
            MyBase.SetItem(index, newItem)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Adds caller-supplied predicates to the Allow hooks, with TInheritedClass as the derived
    ''' class itself so each predicate receives the typed instance. The concrete class must be
    ''' TInheritedClass or derive from it, or the DirectCast in the hooks fails.
    ''' </summary>
    Public MustInherit Class ObservableCollection(Of TItem, TInheritedClass As ObservableCollection(Of TItem, TInheritedClass))
        Inherits Generic.ObservableCollection(Of TItem)

        Private _clearItemsCallback As Func(Of TInheritedClass, Boolean)
        Private _insertItemCallback As Func(Of TInheritedClass, TItem, Boolean)
        Private _removeItemCallback As Func(Of TInheritedClass, TItem, Boolean)

        ''' <summary>
        ''' A Nothing predicate is replaced by one that always allows, leaving only the sealed state
        ''' to decide that operation.
        ''' </summary>
        Protected Sub New(ByVal clearItemsCallback As Func(Of TInheritedClass, Boolean), ByVal insertItemCallback As Func(Of TInheritedClass, TItem, Boolean), ByVal removeItemCallback As Func(Of TInheritedClass, TItem, Boolean))
            _clearItemsCallback = If(clearItemsCallback, AddressOf DefaultCallback)
            _insertItemCallback = If(insertItemCallback, AddressOf DefaultItemCallback)
            _removeItemCallback = If(removeItemCallback, AddressOf DefaultItemCallback)
        End Sub

        Private Shared Function DefaultCallback(ByVal instance As TInheritedClass) As Boolean
            Return True
        End Function

        Private Shared Function DefaultItemCallback(ByVal instance As TInheritedClass, ByVal item As TItem) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' AndAlso means a predicate is never called while sealed. Moves have no predicate and
        ''' depend only on sealing.
        ''' </summary>
        Protected Overrides Function AllowClearItems() As Boolean
            Return MyBase.AllowClearItems() AndAlso _clearItemsCallback(DirectCast(Me, TInheritedClass))
        End Function

        Protected Overrides Function AllowInsertItem(ByVal item As TItem) As Boolean
            Return MyBase.AllowInsertItem(item) AndAlso _insertItemCallback(DirectCast(Me, TInheritedClass), item)
        End Function

        Protected Overrides Function AllowRemoveItem(ByVal item As TItem) As Boolean
            Return MyBase.AllowRemoveItem(item) AndAlso _removeItemCallback(DirectCast(Me, TInheritedClass), item)
        End Function

    End Class

End Namespace
