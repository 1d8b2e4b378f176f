' Presents a sortable, bindable view over the rows of an items-source collection, mirroring each
' source row as a view row and keeping the two in step. Source add, move and remove notifications
' arrive through a weakly held PreviewCollectionChanged handler and become inserts, moves and
' removals on the view. Positions come from a binary search against source order, or, once
' ApplySort has installed an IndexMapper, from that mapper's key-ordered list, which also watches
' each base row so a re-keyed row is moved in place. Base collection-changed callbacks are turned
' into IBindingList ListChanged events, and the editable-view members track a single current
' edit/add row through the row observer interface. The _invalidated flag makes mapper callbacks do
' nothing until an items source is assigned.
Option Explicit On
Imports System.Collections.Specialized
Imports Lib04.EventBus
Imports ObroFen.Common
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Indices
Namespace Data.Collections

    ''' <summary>
    ''' Serves both the binding-list and editable-collection-view contracts from one row list, and
    ''' acts as a row observer only for the single row it is currently tracking for edit or add.
    ''' </summary>
    Public Class ModelRowViewCollection
        Inherits ModelView.ModelRowViewCollectionBase
        Implements System.ComponentModel.IBindingList
        Implements System.ComponentModel.IEditableCollectionView
        Implements ModelRowBase.IObserver

#Region "mapper"

        ''' <summary>
        ''' Keeps the view's base rows ordered by one column for the active sort. The typed subclass
        ''' owns the ordered storage, while this base subscribes each row to disposal and to changes
        ''' of the sort column, so a changed value re-positions the row.
        ''' </summary>
        Private MustInherit Class IndexMapper
            Implements IEnumerable
            ''' <summary>
            ''' Needed to read the owner's _invalidated flag and to move the owner's view entries
            ''' when a key changes.
            ''' </summary>
            Protected ReadOnly _owner As ModelRowViewCollection
            Public ReadOnly Column As ModelColumn
            Public ReadOnly PropertyDescriptor As ModelColumn.PropertyDescriptor
            ''' <summary>
            ''' Storage is always ascending; this value is applied only when positions are read
            ''' (IndexOf) and when enumerating, by reversing.
            ''' </summary>
            Public ReadOnly Direction As System.ComponentModel.ListSortDirection

            Protected Sub New(owner As ModelRowViewCollection, pd As ModelColumn.PropertyDescriptor, sortDirection As System.ComponentModel.ListSortDirection)
                _owner = owner
                Column = pd.Column
                PropertyDescriptor = pd
                Direction = sortDirection
            End Sub

            ''' <summary>
            ''' Duplicates are ignored through Contains, so each row gets its handlers attached
            ''' exactly once and appears once in the ordered list.
            ''' </summary>
            Public Sub Add(row As ModelRow)
                If Not Me.Contains(row) Then
                    Dim c = Me.Column.Root
                    AddHandler row.Disposed, AddressOf _row_Disposed
                    ' When the sort column's root belongs to the row's own container, the change
                    ' is watched on the row itself; otherwise it is watched on the related row
                    ' reached through GetRow, whose changes arrive in _childRow_PropertyChanged.
                    If Object.ReferenceEquals(c.Container, row.Container) Then
                        row.AddHandler(_row_PropertyChangedHandler, c)
                    Else
                        row.GetRow(c).AddHandler(_childRow_PropertyChangedHandler)
                    End If
                    ' Handlers are attached before the row is stored, so a key computed in AddCore
                    ' matches what the handlers will later report.
                    Me.AddCore(row)
                End If
            End Sub

            Protected MustOverride Sub AddCore(row As ModelRow)

            ''' <summary>
            ''' Kept in a field so the very same delegate instance is passed to the subscribe and
            ''' unsubscribe calls.
            ''' </summary>
            Private ReadOnly _childRow_PropertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = AddressOf _childRow_PropertyChanged
            ''' <summary>
            ''' The sender is the related row; its ParentRow is what the owner view holds. If that
            ''' parent is not in the view (-1), nothing is done.
            ''' </summary>
            Private Sub _childRow_PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
                If Not _owner._invalidated Then
                    Dim parentRow = DirectCast(sender, ModelRowBase).ParentRow
                    Dim ix = _owner.IndexOf(parentRow)
                    If ix <> -1 Then
                        ' The view entry's BasedOn is the base row the mapper stores, so it is
                        ' that row that gets removed and re-inserted under its new key.
                        Dim changedRow = _owner(ix).BasedOn
                        ' The sort value lives on a related row, so the base row behind its view
                        ' parent is re-sorted and the view entry moved instead.
                        Me.Remove(changedRow)
                        Me.Add(changedRow)
                        ' MyBaseMove reorders only the view entries; the overridden Move would
                        ' instead reorder the underlying table rows, which is not wanted for a key
                        ' change.
                        _owner.MyBaseMove(ix, Me.IndexOf(changedRow))
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Exact reverse of Add: detaches the disposal and property-change handlers, then drops
            ''' the row from the ordered storage.
            ''' </summary>
            Public Sub Remove(row As ModelRow)
                Dim c = Me.Column.Root
                RemoveHandler row.Disposed, AddressOf _row_Disposed
                If Object.ReferenceEquals(row.Container, c.Container) Then
                    row.RemoveHandler(_row_PropertyChangedHandler, c)
                Else
                    row.GetRow(c).RemoveHandler(_childRow_PropertyChangedHandler)
                End If
                Me.RemoveCore(row)
            End Sub

            ''' <summary>
            ''' Detaches a row's handlers without touching storage; Clear uses it while enumerating
            ''' and empties the storage afterwards in one step, so the list is never changed during
            ''' its own enumeration.
            ''' </summary>
            Protected Sub [RemoveHandler](row As ModelRow)
                Dim c = Me.Column.Root
                RemoveHandler row.Disposed, AddressOf _row_Disposed
                If Object.ReferenceEquals(row.Container, c.Container) Then
                    row.RemoveHandler(_row_PropertyChangedHandler, c.Root)
                Else
                    row.GetRow(c).RemoveHandler(_childRow_PropertyChangedHandler)
                End If
            End Sub

            Protected MustOverride Sub RemoveCore(row As ModelRow)

            ''' <summary>
            ''' Disposal removes the row from the mapper only, and is skipped while the owner is
            ''' invalidated.
            ''' </summary>
            Private Sub _row_Disposed(sender As Object, e As Global.System.EventArgs)
                If Not _owner._invalidated Then
                    Me.Remove(DirectCast(sender, ModelRow))
                End If
            End Sub

            Private ReadOnly _row_PropertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = AddressOf _row_PropertyChanged
            ''' <summary>
            ''' The view position is captured before the row leaves the mapper. If the row is not in
            ''' the view (ix = -1) it is only removed and not re-added, so the mapper drops rows the
            ''' view no longer shows.
            ''' </summary>
            Private Sub _row_PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
                If Not _owner._invalidated Then
                    Dim ix = _owner.IndexOf(DirectCast(sender, ModelRowBase))
                    Dim curr = DirectCast(sender, ModelRow)
                    Me.Remove(curr)
                    If ix <> -1 Then
                        Me.Add(curr)
                        ' The new position is read after re-adding, so it already reflects the new
                        ' key and the sort direction.
                        _owner.MyBaseMove(ix, Me.IndexOf(curr))
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Returns the direction-adjusted position in sort order, or a negative value when the
            ''' row is not held.
            ''' </summary>
            Public MustOverride Function IndexOf(row As ModelRow) As Integer

            Public MustOverride Function Contains(row As ModelRow) As Boolean

            Public MustOverride ReadOnly Property Count As Integer

            Public MustOverride Sub Clear()

            Public MustOverride Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        End Class

        ''' <summary>
        ''' T is the CLR type of the sort column, chosen by InitMapper; every key is cast to it.
        ''' </summary>
        Private Class IndexMapper(Of T)
            Inherits IndexMapper

            Public Sub New(owner As ModelRowViewCollection, pd As ModelColumn.PropertyDescriptor, sortDirection As System.ComponentModel.ListSortDirection)
                MyBase.New(owner, pd, sortDirection)

            End Sub

            ''' <summary>
            ''' Rows are kept in ascending order of GetKey; descending order is produced by
            ''' reversing on read, not by a different comparer.
            ''' </summary>
            Private ReadOnly _sortedList As New Global.ObroFen.Collections.Generic.SortedList(Of T, ModelRow)(AddressOf GetKey, Global.ObroFen.Collections.Generic.SortedList(Of T, ModelRow, Global.ObroFen.Collections.Generic.LinkedList(Of ModelRow)).enumSortedListMode.sort, True)

            Protected Overrides Sub AddCore(row As ModelRow)
                _sortedList.Add(row)
            End Sub

            Public Overrides Sub Clear()
                ' Handlers are detached row by row first, then the storage is cleared once.
                For Each curr As ModelRow In _sortedList
                    Me.RemoveHandler(curr)
                Next
                _sortedList.Clear()
            End Sub

            Public Overrides Function Contains(row As ModelRow) As Boolean
                Return _sortedList.Contains(row)
            End Function

            Public Overrides ReadOnly Property Count As Integer
                Get
                    Return _sortedList.Count
                End Get
            End Property

            Public Overrides Function GetEnumerator() As IEnumerator
                ' Works on a copied list, so enumeration (used by InitRows) sees a snapshot, and
                ' descending order is just that copy reversed.
                Dim grp = _sortedList.ToList()
                If Me.Direction = System.ComponentModel.ListSortDirection.Descending Then grp.Reverse()
                Return grp.GetEnumerator()
            End Function

            Private Function GetKey(row As ModelRow) As T
                ' The key is the row's value in the column root, passed through the column's
                ' Convert and then cast to T, so Convert must return a value compatible with T.
                Return CType(Me.Column.Convert(row, row(Column.Root)), T)
            End Function

            Public Overrides Function IndexOf(row As ModelRow) As Integer
                Dim ret = _sortedList.IndexOf(row)
                If ret >= 0 Then
                    ' Maps an ascending position to its descending one: with 5 rows, ascending 1
                    ' becomes 5 - 1 - 1 = 3.
                    If Me.Direction <> System.ComponentModel.ListSortDirection.Ascending Then Return _sortedList.Count - 1 - ret
                    Return ret
                End If
                ' A negative result (row absent) is returned unchanged in either direction.
                Return ret
            End Function

            Protected Overrides Sub RemoveCore(row As ModelRow)
                _sortedList.Remove(row)
            End Sub
        End Class

#End Region

        ''' <summary>
        ''' The indexer result is discarded; the lookup happens only for its effect on _foreignKeys,
        ''' whose constructor supplies a factory that builds a foreign-key expression for the column
        ''' and adds it to the table. Find later relies on that entry.
        ''' </summary>
        Public Sub AddIndex([property] As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.AddIndex
            Dim pd = TryCast([property], ModelColumn.PropertyDescriptor)
            If pd IsNot Nothing Then
                Dim ex = _foreignKeys(pd.Column)
            End If
        End Sub

        ''' <summary>
        ''' Returns Nothing when AllowNew is false. Otherwise a fresh container row is placed at
        ''' position 0 when the placeholder is at the beginning, and appended in every other case.
        ''' </summary>
        Public Function AddNew() As Object Implements System.ComponentModel.IBindingList.AddNew
            If Me.AllowNew Then
                Dim addedRow = Me.Container.NewRow()
                If _NewItemPlaceholderPosition = System.ComponentModel.NewItemPlaceholderPosition.AtBeginning Then
                    Me.Container.InsertRow(addedRow, 0)
                Else
                    Me.Container.AddRow(addedRow)
                End If
                Return addedRow
            End If
            Return Nothing
        End Function

        ReadOnly Property AllowEdit As Boolean Implements System.ComponentModel.IBindingList.AllowEdit
            Get
                ' Editing is allowed only when neither the table nor the parent row's child
                ' constraints include noEdit, and the row-state filter still includes all current
                ' rows.
                Return Not Me.CheckConstraint(Global.PatConstants.enumConstraints.noEdit) AndAlso Me.RowStateFilterAllowChanges
            End Get
        End Property

        ReadOnly Property AllowNew As Boolean Implements System.ComponentModel.IBindingList.AllowNew
            Get
                ' Same rule as AllowEdit, using noAdd, and a sealed view never allows adding.
                Return (Not (Me.IsSealed OrElse Me.CheckConstraint(Global.PatConstants.enumConstraints.noAdd))) AndAlso Me.RowStateFilterAllowChanges
            End Get
        End Property

        ReadOnly Property AllowRemove As Boolean Implements System.ComponentModel.IBindingList.AllowRemove
            Get
                Return (Not (Me.IsSealed OrElse Me.CheckConstraint(Global.PatConstants.enumConstraints.noRemove))) AndAlso Me.RowStateFilterAllowChanges
            End Get
        End Property

        ''' <summary>
        ''' The direction is stored immediately, even when the property cannot be sorted on.
        ''' </summary>
        Public Sub ApplySort([property] As System.ComponentModel.PropertyDescriptor, direction As System.ComponentModel.ListSortDirection) Implements System.ComponentModel.IBindingList.ApplySort
            _SortDirection = direction
            ModelRowView.RefreshTree(
                Sub(pendingRefreshActions As Queue)
                    Dim lst As IEnumerable = Nothing
                    ' A ModelColumn descriptor is used directly; any other descriptor is resolved
                    ' by name in the container's columns. Unknown names and unsupported column
                    ' types yield Nothing, and the rows are left as they are.
                    Dim pd = TryCast([property], ModelColumn.PropertyDescriptor)
                    If pd IsNot Nothing Then
                        lst = Me.InitMapper(pd, direction)
                    Else
                        Dim c = Me.Container.Columns([property].Name)
                        If c IsNot Nothing Then
                            lst = Me.InitMapper(c.ToPropertyDescriptor, direction)
                        End If
                    End If
                    If lst IsNot Nothing Then
                        ' The mapper is enumerated in sort order, and the existing view rows are
                        ' refreshed to match that order.
                        Me.InitRows(pendingRefreshActions, lst)
                    End If
                End Sub)
        End Sub

        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
        Private Function CheckConstraint(constraint As Global.PatConstants.enumConstraints) As Boolean
            ' Table constraints are OR-ed with the parent row's constraints for this child table.
            ' For example, table noEdit plus parent noRemove gives true when checking noRemove.
            Dim parent = Me.Container.ParentRow
            Dim constr = Me.Container.TableConstraints Or If(parent IsNot Nothing, parent.ChildRowConstraints(Me.Container.Name), Global.PatConstants.enumConstraints.none)
            Return (constr And constraint) <> Global.PatConstants.enumConstraints.none
        End Function

        ''' <summary>
        ''' Only columns that have an expression in _foreignKeys, as set up by AddIndex, can be
        ''' searched. The table's index for that expression gives the rows matching the key, and the
        ''' first one present in this view decides the result.
        ''' </summary>
        Public Function Find([property] As System.ComponentModel.PropertyDescriptor, key As Object) As Integer Implements System.ComponentModel.IBindingList.Find
            Dim pd = TryCast([property], ModelColumn.PropertyDescriptor)
            If pd IsNot Nothing Then
                Dim ex As ModelExpression = Nothing
                If _foreignKeys.TryGetValue(pd.Column, ex) AndAlso ex IsNot Nothing Then
                    Dim ix = Me.Container.IndexContainer.GetIndex(ex)
                    If ix IsNot Nothing Then
                        Dim rows = ix(key)
                        If rows IsNot Nothing Then
                            Try
                                For i = 0 To rows.Count - 1
                                    ' Each matching row is mapped to its view position; the first
                                    ' position other than -1 is returned. Any exception while
                                    ' scanning ends the search, and -1 is returned.
                                    Dim tmp = Me.IndexOf(rows, i)
                                    If tmp <> -1 Then Return tmp
                                Next
                            Catch
                            End Try
                        End If
                    End If
                End If
            End If
            Return -1
        End Function

        ''' <summary>
        ''' Nothing means the view follows source order. InitMapper sets this field and RemoveSort
        ''' clears it; IsSorted, SortProperty, AllowMove and the insert paths all branch on it.
        ''' </summary>
        Private _mapper As IndexMapper


        Public ReadOnly Property IsSorted As Boolean Implements System.ComponentModel.IBindingList.IsSorted
            Get
                Return _mapper IsNot Nothing
            End Get
        End Property

        Private _listChangedHandler As System.ComponentModel.ListChangedEventHandler

        ''' <summary>
        ''' Handlers are combined and removed under a lock on Me, the same lock the raise path takes
        ''' to snapshot the invocation list.
        ''' </summary>
        Public Custom Event ListChanged As System.ComponentModel.ListChangedEventHandler Implements System.ComponentModel.IBindingList.ListChanged
            AddHandler(value As System.ComponentModel.ListChangedEventHandler)
                SyncLock Me
                    If _listChangedHandler Is Nothing Then
                        _listChangedHandler = value
                    Else
                        _listChangedHandler = [Delegate].Combine(_listChangedHandler, value)
                    End If
                End SyncLock
            End AddHandler

            RemoveHandler(value As System.ComponentModel.ListChangedEventHandler)
                SyncLock Me
                    If _listChangedHandler IsNot Nothing Then
                        _listChangedHandler = [Delegate].Remove(_listChangedHandler, value)
                        If _listChangedHandler IsNot Nothing Then
                            Dim l = CType(_listChangedHandler,
                                 [Delegate]).GetInvocationList()
                            ' An emptied invocation list is normalised to Nothing, so raising
                            ' stays a no-op once the last handler is gone.
                            If l Is Nothing OrElse l.Length = 0 Then _listChangedHandler = Nothing
                        End If
                    End If
                End SyncLock
            End RemoveHandler

            RaiseEvent(sender As Object, e As System.ComponentModel.ListChangedEventArgs)
                ' The delegate is copied to a local before locking, so handlers added or removed
                ' during this raise don't affect which ones are called.
                Dim handler As System.ComponentModel.ListChangedEventHandler = _listChangedHandler
                Dim lis As [Delegate]()
                SyncLock Me
                    lis = If(handler Is Nothing, Nothing, handler.GetInvocationList)
                End SyncLock
                ' Nothing is raised while the base's _suspendEventsCounter is above zero.
                If lis IsNot Nothing AndAlso _suspendEventsCounter = 0 Then
                    ' With fewer than two rows, any non-Reset change is sent as a Reset. For
                    ' example, an ItemDeleted that leaves one row reaches listeners as a Reset.
                    If e.ListChangedType <> System.ComponentModel.ListChangedType.Reset AndAlso Me.Count < 2 Then
                        e = CommonFunctions._listChangedReset
                    End If
                    ' Each handler is dispatched on its own. For a REST server app type it is
                    ' called directly. If its target is a Control whose handle exists and which
                    ' needs Invoke, it is marshalled through that control. Otherwise
                    ' InvokeOnCollectionView gets the first chance, with a direct call as the
                    ' fallback. An exception from one handler is swallowed, so the remaining
                    ' handlers still run.
                    For Each listChangedEvent As System.ComponentModel.ListChangedEventHandler In lis
                        Dim ctrl As System.Windows.Forms.Control = Nothing
                        Try
                            If Backbone._ApplicationType = Global.PatConstants.enumApplicationType.WebRESTServer Then
                                CommonFunctions.ListChangedThreadSafe(listChangedEvent, Me, e, False)
                            ElseIf TryDirectCast(Of System.Windows.Forms.Control)(listChangedEvent.Target, ctrl) Then
                                If ctrl.IsHandleCreated AndAlso ctrl.InvokeRequired Then
                                    CommonFunctions.ListChangedThreadSafe(AddressOf ctrl.Invoke, listChangedEvent, Me, e, False)
                                Else
                                    CommonFunctions.ListChangedThreadSafe(listChangedEvent, Me, e, False)
                                End If
                            ElseIf InvokeOnCollectionView(listChangedEvent, e) Then
                            Else
                                CommonFunctions.ListChangedThreadSafe(listChangedEvent, Me, e, False)
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                End If
            End RaiseEvent
        End Event

        ''' <summary>
        ''' The expression is released only when the entry was actually removed and is not Nothing.
        ''' </summary>
        Public Sub RemoveIndex([property] As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.RemoveIndex
            Dim pd = TryCast([property], ModelColumn.PropertyDescriptor)
            If pd IsNot Nothing Then
                Dim ex As ModelExpression = Nothing
                If _foreignKeys.TryRemove(pd.Column, ex) = Global.ObroFen.Common.Enums.enumTryRemoveResult.removed Then
                    If ex IsNot Nothing Then ex.ReleaseRef()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Does nothing when the view is not sorted. Otherwise the mapper's handlers are detached,
        ''' the mapper is dropped, and the view rows are rebuilt in source order.
        ''' </summary>
        Public Sub RemoveSort() Implements System.ComponentModel.IBindingList.RemoveSort
            If _mapper IsNot Nothing Then
                _mapper.Clear()
                _mapper = Nothing
                ModelRowView.RefreshTree(Sub(pendingRefreshActions As Queue)
                                             Me.InitRows(pendingRefreshActions, _itemsSource)
                                         End Sub)
                ' Reset after the rebuild, so SortDirection reads Ascending once the view is
                ' unsorted.
                _SortDirection = System.ComponentModel.ListSortDirection.Ascending
            End If
        End Sub

        Private _SortDirection As System.ComponentModel.ListSortDirection

        ReadOnly Property SortDirection As System.ComponentModel.ListSortDirection Implements System.ComponentModel.IBindingList.SortDirection
            Get
                Return _SortDirection
            End Get
        End Property

        ReadOnly Property SortProperty As System.ComponentModel.PropertyDescriptor Implements System.ComponentModel.IBindingList.SortProperty
            Get
                Return _mapper?.PropertyDescriptor
            End Get
        End Property

        ReadOnly Property SupportsChangeNotification As Boolean Implements System.ComponentModel.IBindingList.SupportsChangeNotification
            Get
                Return True
            End Get
        End Property

        ReadOnly Property SupportsSearching As Boolean Implements System.ComponentModel.IBindingList.SupportsSearching
            Get
                Return True
            End Get
        End Property

        ReadOnly Property SupportsSorting As Boolean Implements System.ComponentModel.IBindingList.SupportsSorting
            Get
                Return True
            End Get
        End Property

        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
        Private Shared Function TryDirectCast(Of T As Class)(obj As Object, ByRef result As T) As Boolean
            If obj IsNot Nothing AndAlso TypeOf obj Is T Then
                result = CType(obj, T)
                Return True
            End If
            Return False
        End Function

#Region "IEditableCollectionView Membership"

        ''' <summary>
        ''' Explicit interface member that forwards to the binding-list AddNew, so both contracts
        ''' share one add path.
        ''' </summary>
        Private Function IEditableCollectionView_AddNew() As Object Implements System.ComponentModel.IEditableCollectionView.AddNew
            Return Me.AddNew
        End Function

        ReadOnly Property CanAddNew As Boolean Implements System.ComponentModel.IEditableCollectionView.CanAddNew
            Get
                Return Me.AllowNew
            End Get
        End Property

        ReadOnly Property CanCancelEdit As Boolean Implements System.ComponentModel.IEditableCollectionView.CanCancelEdit
            Get
                ' Cancelling needs edit permission and a tracked row that is a ModelRowView.
                Return Me.AllowEdit AndAlso Me.CurrentEditItem IsNot Nothing
            End Get
        End Property

        Public Sub CancelEdit() Implements System.ComponentModel.IEditableCollectionView.CancelEdit
            If Me.CanCancelEdit() Then
                ' Cancelling rolls the row back through RejectChanges rather than removing it.
                CurrentEditItem?.RejectChanges()
            End If
        End Sub

        Public Sub CancelNew() Implements System.ComponentModel.IEditableCollectionView.CancelNew
            ' CurrentAddItem is non-Nothing only while the tracked row is in the Added state, so
            ' only a newly added row is deleted.
            Me.CurrentAddItem?.Delete()
        End Sub

        ReadOnly Property CanRemove As Boolean Implements System.ComponentModel.IEditableCollectionView.CanRemove
            Get
                Return Me.AllowRemove
            End Get
        End Property

        ''' <summary>
        ''' The single row tracked for both editing and adding; it counts as an add item only while
        ''' its state is Added. This collection is registered as the row's observer for as long as
        ''' the row is tracked.
        ''' </summary>
        Private _currentItem_IEditableCollectionView As ModelRowBase
        ''' <summary>
        ''' Committing does not accept changes on the row; it only stops observing it and clears the
        ''' tracking.
        ''' </summary>
        Public Sub CommitEdit() Implements System.ComponentModel.IEditableCollectionView.CommitEdit
            If _currentItem_IEditableCollectionView IsNot Nothing Then
                _currentItem_IEditableCollectionView.RemoveObserver(Me)
                _currentItem_IEditableCollectionView = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Acts only when the tracked row is still in the Added state, and then just stops
        ''' observing it.
        ''' </summary>
        Public Sub CommitNew() Implements System.ComponentModel.IEditableCollectionView.CommitNew
            Dim tmp = Me.CurrentAddItem
            If tmp IsNot Nothing Then
                _currentItem_IEditableCollectionView.RemoveObserver(Me)
                _currentItem_IEditableCollectionView = Nothing
            End If
        End Sub

        ReadOnly Property CurrentAddItem As ModelRowView
            Get
                Return TryCast(Me.CurrentAddItemIEditableCollectionView, ModelRowView)
            End Get
        End Property
        Private ReadOnly Property CurrentAddItemIEditableCollectionView As Object Implements System.ComponentModel.IEditableCollectionView.CurrentAddItem
            Get
                ' A tracked row in any state other than Added is reported as not being added.
                If _currentItem_IEditableCollectionView Is Nothing OrElse _currentItem_IEditableCollectionView.State <> System.Data.DataRowState.Added Then Return Nothing
                Return _currentItem_IEditableCollectionView
            End Get
        End Property

        ReadOnly Property CurrentEditItem As ModelRowView
            Get
                ' Uses TryCast, so a tracked row that is not a ModelRowView reads as Nothing here,
                ' while the interface property still returns it.
                Return TryCast(Me.CurrentEditItemIEditableCollectionView, ModelRowView)
            End Get
        End Property
        Private ReadOnly Property CurrentEditItemIEditableCollectionView As Object Implements System.ComponentModel.IEditableCollectionView.CurrentEditItem
            Get
                Return _currentItem_IEditableCollectionView
            End Get
        End Property

        ''' <summary>
        ''' The previous row is always unobserved first. A non-row argument clears tracking. A row
        ''' is refused, with tracking cleared, when the view disallows editing or the row's own
        ''' constraints include noEdit.
        ''' </summary>
        Public Sub EditItem(item As Object) Implements System.ComponentModel.IEditableCollectionView.EditItem
            _currentItem_IEditableCollectionView?.RemoveObserver(Me)
            _currentItem_IEditableCollectionView = TryCast(item, ModelRowBase)
            If _currentItem_IEditableCollectionView IsNot Nothing Then
                If Not Me.AllowEdit OrElse (_currentItem_IEditableCollectionView.RowConstraints And Global.PatConstants.enumConstraints.noEdit) = Global.PatConstants.enumConstraints.noEdit Then
                    _currentItem_IEditableCollectionView = Nothing
                    Return
                End If
                _currentItem_IEditableCollectionView.AddObserver(Me, True)
            End If
        End Sub

        Public ReadOnly Property IsAddingNew As Boolean Implements System.ComponentModel.IEditableCollectionView.IsAddingNew
            Get
                Return Me.CurrentAddItem IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property IsEditingItem As Boolean Implements System.ComponentModel.IEditableCollectionView.IsEditingItem
            Get
                Return Me.CurrentEditItem IsNot Nothing
            End Get
        End Property

        ''' <summary>
        ''' Read by AddNew; only AtBeginning inserts at 0. The enum's default, None, appends like
        ''' AtEnd.
        ''' </summary>
        Public Property NewItemPlaceholderPosition As System.ComponentModel.NewItemPlaceholderPosition Implements System.ComponentModel.IEditableCollectionView.NewItemPlaceholderPosition

        Private Sub ComponentModel_IEditableCollectionView_Remove(item As Object) Implements System.ComponentModel.IEditableCollectionView.Remove
            ' Only ModelRowBase items are handled, and only when removal is allowed; the row is
            ' deleted rather than taken out of the list directly.
            If TypeOf (item) Is ModelRowBase AndAlso Me.CanRemove Then
                DirectCast(item, ModelRowBase).Delete()
            End If
        End Sub

        Private Sub ComponentModel_IEditableCollectionView_RemoveAt(index As Integer) Implements System.ComponentModel.IEditableCollectionView.RemoveAt
            ' Out-of-range indexes and disallowed removal are ignored silently instead of
            ' throwing.
            If Me.Count > index AndAlso index >= 0 AndAlso Me.CanRemove Then
                Me.Item(index).Delete()
            End If
        End Sub

#End Region

        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
        Private Function RowStateFilterAllowChanges() As Boolean
            ' Every CurrentRows flag must be present. A filter of Added alone fails this check,
            ' which blocks editing, adding and removing.
            Return (Me.Container.RowStateFilter And Global.System.Data.DataViewRowState.CurrentRows) = Global.System.Data.DataViewRowState.CurrentRows
        End Function

        ''' <summary>
        ''' A disposed tracked row ends tracking.
        ''' </summary>
        Private Sub IObserver_OnRowDisposed(sender As ModelRowBase) Implements ModelRowBase.IObserver.OnRowDisposed
            _currentItem_IEditableCollectionView.RemoveObserver(Me)
            _currentItem_IEditableCollectionView = Nothing
        End Sub

        Private Sub IObserver_OnRowStateChanged(sender As ModelRowBase, e As Global.ObroFen.ComponentModel.PropertyChangedEventArgs(Of System.Data.DataRowState)) Implements ModelRowBase.IObserver.OnRowStateChanged
            ' Tracking continues only while the row is Added or Modified; any other new state,
            ' such as Unchanged after accepting, ends it.
            If e.NewValue <> System.Data.DataRowState.Added AndAlso e.NewValue <> System.Data.DataRowState.Modified Then
                _currentItem_IEditableCollectionView.RemoveObserver(Me)
                _currentItem_IEditableCollectionView = Nothing
            End If
        End Sub

        ''' <summary>
        ''' When sorted, the requested position does not matter; Integer.MaxValue is passed and
        ''' InsertCore takes the position from the mapper.
        ''' </summary>
        Protected Overrides Function AddCore(row As ModelRowBase) As NotifyCollectionChangedEventArgs
            If _mapper IsNot Nothing Then
                Return Me.InsertCore(Integer.MaxValue, row)
            End If
            Return MyBase.AddCore(row)
        End Function

        ''' <summary>
        ''' When sorted, the base row goes into the mapper first, so the mapper's IndexOf can supply
        ''' the sorted position. If the base insert returns Nothing, the mapper entry is rolled back
        ''' so the mapper and the view hold the same rows.
        ''' </summary>
        Protected Overrides Function InsertCore(index As Integer, row As ModelRowBase) As NotifyCollectionChangedEventArgs
            If _mapper Is Nothing Then
                Return MyBase.InsertCore(index, row)
            Else
                Dim br = row.BasedOn
                _mapper.Add(br)
                Dim ret = MyBase.InsertCore(_mapper.IndexOf(br), row)
                If ret Is Nothing Then
                    _mapper.Remove(br)
                End If
                Return ret
            End If
        End Function

        ''' <summary>
        ''' Starts invalidated, so mapper callbacks do nothing and the first ItemsSource assignment
        ''' rebuilds even when it passes Nothing.
        ''' </summary>
        Public Sub New(container As ModelView)
            MyBase.New(container)

            _invalidated = True

        End Sub

        ''' <summary>
        ''' Supplies a weak handler for the source's PreviewCollectionChanged, and the same one
        ''' again when removing it.
        ''' </summary>
        Private ReadOnly _wehf As New WeakEventHandlerFactory

        ''' <summary>
        ''' Maps a column to its foreign-key expression. The supplied factory creates the expression
        ''' for the column's property type and registers it on the table.
        ''' </summary>
        Private ReadOnly _foreignKeys As New Global.ObroFen.Collections.Generic.AllowNullDictionary(Of ModelColumn, ModelExpression)(
            Function(key As ModelColumn) Me.Container.Table.AddExpression(GenericFactory.Factory(key.PropertyType).CreateForeignKeyExpression(key, True)))

        ''' <summary>
        ''' The removal action captures src, so unsubscribing later detaches from the source that
        ''' was subscribed even if _itemsSource has changed since.
        ''' </summary>
        Protected Sub AddWeakEventHandler()
            Dim src = _itemsSource
            If src IsNot Nothing Then
                Dim weh As WeakEventHandlerFactory.IWeakEventHandler(Of NotifyCollectionChangedEventArgs) = _wehf.GetWeakEventHandler(Of NotifyCollectionChangedEventArgs)(AddressOf Me._itemsSource_PreviewCollectionChanged)
                AddHandler src.PreviewCollectionChanged, AddressOf weh.HandleEvent
                weh.AddRemoveHandlerAction(Sub(instance As WeakEventHandlerFactory.IWeakEventHandler(Of NotifyCollectionChangedEventArgs))
                                               RemoveHandler src.PreviewCollectionChanged, AddressOf instance.HandleEvent
                                           End Sub)
            End If
        End Sub

        ''' <summary>
        ''' The factory is asked again for the handler of the same method, and that handler's
        ''' removal is triggered.
        ''' </summary>
        Protected Sub RemoveWeakEventHandler()
            If _itemsSource IsNot Nothing Then
                DirectCast(_wehf.GetWeakEventHandler(Of Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)(AddressOf Me._itemsSource_PreviewCollectionChanged), WeakEventHandlerFactory.IWeakEventHandler).RemoveHandler(True)
            End If
        End Sub

        ''' <summary>
        ''' Rows are added through the container; the result is whatever the container's AddRow
        ''' returns.
        ''' </summary>
        Public Overrides Function Add(row As ModelRowBase) As Integer
            Return Me.Container.AddRow(row)
        End Function

        ''' <summary>
        ''' Moving is allowed only when the view is unsorted, or sorted on the base view's column
        ''' named IDX.
        ''' </summary>
        Public Overloads Function AllowMove() As Boolean
            Return _mapper Is Nothing OrElse _mapper.Column.Root Is Me.Container.BasedOn.Columns("IDX")
        End Function

        Protected Overrides Function AllowMove(row As ModelRowBase) As Boolean
            Return Me.AllowMove() AndAlso MyBase.AllowMove(row)
        End Function

        Public Function Find(row As ModelRow) As ModelRowView
            If row IsNot Nothing Then
                Dim ix = Me.IndexOf(row)
                If ix <> -1 Then
                    Return TryCast(Me(ix), ModelRowView)
                End If
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' An invalid oldIndex throws; newIndex is clamped. View positions are translated to the
        ''' base rows' RowIndex, and the underlying table rows are moved. For example, with 4 rows
        ''' Move(1, 10) clamps to 3; if the view rows at 1 and 3 have RowIndex 5 and 9, table row 5
        ''' is moved to 9.
        ''' </summary>
        Public Overrides Sub Move(oldIndex As Integer, newIndex As Integer)
            Dim c = Me.Count
            If oldIndex < 0 OrElse oldIndex >= c Then
                Throw New IndexOutOfRangeException
            Else
                If Me.AllowMove Then
                    Dim m = c - 1
                    If newIndex < 0 Then
                        newIndex = 0
                    ElseIf newIndex > m Then
                        newIndex = m
                    End If
                    oldIndex = Me(oldIndex).BasedOn.RowIndex
                    newIndex = Me(newIndex).BasedOn.RowIndex
                    If newIndex <> oldIndex Then
                        Me.Container.Table._rows.Move(oldIndex, newIndex)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Reorders the view entries alone, bypassing the table-level Move override; the mapper and
        ''' RowMoved use this path.
        ''' </summary>
        Protected Sub MyBaseMove(oldIndex As Integer, newIndex As Integer)
            MyBase.Move(oldIndex, newIndex)
        End Sub

        ''' <summary>
        ''' Only the first item of NewItems or OldItems is handled for each notification.
        ''' </summary>
        Private Sub _itemsSource_PreviewCollectionChanged(sender As Object, e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            Select Case e.Action
                Case NotifyCollectionChangedAction.Add
                    Dim row = DirectCast(e.NewItems(0), ModelRowBase)
                    Dim br = row.BasedOn
                    ' A base row already in the view is skipped. Unsorted views insert at the
                    ' position matching source order; sorted views add to the mapper first and
                    ' insert at its position. Mapper.Add ignores rows it already holds, so a later
                    ' InsertCore on the same row does not duplicate it.
                    If Not Me.Contains(br) Then
                        If _mapper Is Nothing Then
                            Me.Container.InsertRow(Me.NewRow(br), Me.PreferredIndex(br))
                        Else
                            _mapper.Add(br)
                            Me.Container.InsertRow(Me.NewRow(br), _mapper.IndexOf(br))
                        End If
                    End If
                Case NotifyCollectionChangedAction.Move
                    _itemsSource_RowMoved(e)
                Case NotifyCollectionChangedAction.Remove
                    Dim row = DirectCast(e.OldItems(0), ModelRowBase)
                    Dim br = row.BasedOn
                    Dim ix = Me.IndexOf(br)
                    If ix <> -1 Then
                        ' The mapper entry is dropped before the view entry is removed, so the two
                        ' stay the same size.
                        If _mapper IsNot Nothing Then _mapper.Remove(br)
                        Me.RemoveAt(ix)
                    End If
            End Select
        End Sub


        ''' <summary>
        ''' Only unsorted views follow source moves; a sorted view keeps its key order, and False is
        ''' returned. True is returned only when the view entry actually moved.
        ''' </summary>
        Protected Overridable Function _itemsSource_RowMoved(e As NotifyCollectionChangedEventArgs) As Boolean
            If _mapper Is Nothing Then
                Dim row = DirectCast(e.NewItems(0), ModelRowBase)
                Dim br = row.BasedOn
                Dim ix = Me.IndexOf(br)
                If ix <> -1 Then
                    Dim newIx = Me.PreferredIndex(e.OldStartingIndex, e.NewStartingIndex)
                    If newIx <> ix Then
                        MyBase.Move(ix, newIx)
                        Return True
                    End If
                End If
            End If
            Return False
        End Function

        ''' <summary>
        ''' Binary search over view positions that compares each entry's source index with the new
        ''' row's source index sIx; it relies on the view already being in source order. Rows first
        ''' in the source go to 0 and rows last go to the end. Example: view entries at source
        ''' indexes [0, 2, 5] and sIx 3 — probe 1 gives 2 &lt; 3, so min = 2; probe 2 gives 5 &gt;
        ''' 3, so max = 1; the loop ends with tmp 5 not &lt; 3, and the result is 2, between 2 and
        ''' 5.
        ''' </summary>
        Private Function PreferredIndex(row As ModelRowBase) As Integer
            Dim m = Me.Count
            Dim sIx = Me._itemsSource.IndexOf(row)
            If m = 0 OrElse sIx = 0 Then Return 0
            If Me._itemsSource.Count = sIx + 1 Then Return m
            Dim min As Integer = 0
            Dim max As Integer = m - 1
            Dim ix, tmp As Integer
            Do
                ix = (min + max) >> 1
                ' Used as the source position of the view entry at ix.
                tmp = Me._itemsSource.IndexOf(Me, ix)
                If tmp = sIx Then Return ix
                If tmp < sIx Then
                    min = ix + 1
                Else
                    max = ix - 1
                End If
            Loop Until min > max
            If tmp < sIx Then
                Return min
            End If
            Return ix
        End Function

        ''' <summary>
        ''' Same binary search for a moved row. Each probed source index is first shifted back
        ''' across the move, so the view order stays monotonic for the comparison with newIndex. The
        ''' first and last source positions short-circuit to 0 and to the end.
        ''' </summary>
        Private Function PreferredIndex(oldIndex As Integer, newIndex As Integer) As Integer
            Dim m = Me.Count
            If m = 0 OrElse newIndex = 0 Then Return 0
            If Me._itemsSource.Count = newIndex + 1 Then Return m
            Dim min As Integer = 0
            Dim max As Integer = m - 1
            Dim min1, max1, step1 As Integer
            ' Example: oldIndex 1, newIndex 4 gives min1 1, max1 3, step 1; a probed index of 4
            ' becomes 1 and a probed 2 becomes 3. For oldIndex 4, newIndex 1, indexes 2 to 4 shift
            ' down by one.
            If oldIndex < newIndex Then
                min1 = oldIndex
                max1 = newIndex - 1
                step1 = 1
            Else
                min1 = newIndex + 1
                max1 = oldIndex
                step1 = -1
            End If
            Dim ix, ixSource As Integer
            Do
                ix = (min + max) >> 1
                ixSource = Me._itemsSource.IndexOf(Me, ix)

                If ixSource = newIndex Then
                    ixSource = oldIndex
                ElseIf ixSource >= min1 AndAlso ixSource <= max1 Then
                    ixSource += step1
                End If
                If ixSource = newIndex Then Return ix
                If ixSource < newIndex Then
                    min = ix + 1
                Else
                    max = ix - 1
                End If
            Loop Until min > max
            If ixSource < newIndex Then
                Return min
            End If
            Return ix
        End Function

        ''' <summary>
        ''' Hands out the existing view rows in order, for reuse during InitRows. Once the cursor is
        ''' negative or past Count, it is set to -1 and Nothing is returned from then on.
        ''' </summary>
        Public Overrides Function GetNextUnusedRow() As ModelRowBase
            SyncLock Me
                If _firstUnusedRowIndex >= 0 AndAlso _firstUnusedRowIndex < Me.Count Then
                    Dim ret = Me.Item(_firstUnusedRowIndex)
                    _firstUnusedRowIndex += 1
                    Return ret
                Else
                    _firstUnusedRowIndex = -1
                    Return Nothing
                End If
            End SyncLock
        End Function

        ''' <summary>
        ''' Reports the position of the row handed out: with the cursor at 2, entryIndex is 2, the
        ''' row at 2 is returned, and the cursor moves to 3.
        ''' </summary>
        Private Overloads Function GetNextUnusedRow(ByRef entryIndex As Integer) As ModelRowView
            SyncLock Me
                entryIndex = _firstUnusedRowIndex
                Return DirectCast(Me.GetNextUnusedRow, ModelRowView)
            End SyncLock
        End Function

        ''' <summary>
        ''' Static locals in an instance method are per instance, so this table is built once per
        ''' collection. Column types without an entry, such as Long, return Nothing and leave the
        ''' current mapper as it is. Otherwise the old mapper is cleared, which detaches its
        ''' handlers, and the new one is filled from the source and returned for sorted enumeration.
        ''' </summary>
        Private Function InitMapper(sortProperty As ModelColumn.PropertyDescriptor, sortDirection As System.ComponentModel.ListSortDirection) As IEnumerable
            Static mapperCreator As New Dictionary(Of Type, Func(Of ModelRowViewCollection, ModelColumn.PropertyDescriptor, System.ComponentModel.ListSortDirection, IndexMapper)) From {
            {GetType(Boolean), Function(owner As ModelRowViewCollection, pd As ModelColumn.PropertyDescriptor, direction As System.ComponentModel.ListSortDirection) New IndexMapper(Of Boolean)(owner, pd, direction)},
            {GetType(Byte), Function(owner As ModelRowViewCollection, pd As ModelColumn.PropertyDescriptor, direction As System.ComponentModel.ListSortDirection) New IndexMapper(Of Byte)(owner, pd, direction)},
            {GetType(Byte()), Function(owner As ModelRowViewCollection, pd As ModelColumn.PropertyDescriptor, direction As System.ComponentModel.ListSortDirection) New IndexMapper(Of Byte())(owner, pd, direction)},
            {GetType(Date), Function(owner As ModelRowViewCollection, pd As ModelColumn.PropertyDescriptor, direction As System.ComponentModel.ListSortDirection) New IndexMapper(Of Date)(owner, pd, direction)},
            {GetType(Decimal), Function(owner As ModelRowViewCollection, pd As ModelColumn.PropertyDescriptor, direction As System.ComponentModel.ListSortDirection) New IndexMapper(Of Decimal)(owner, pd, direction)},
            {GetType(Double), Function(owner As ModelRowViewCollection, pd As ModelColumn.PropertyDescriptor, direction As System.ComponentModel.ListSortDirection) New IndexMapper(Of Double)(owner, pd, direction)},
            {GetType(Integer), Function(owner As ModelRowViewCollection, pd As ModelColumn.PropertyDescriptor, direction As System.ComponentModel.ListSortDirection) New IndexMapper(Of Integer)(owner, pd, direction)},
            {GetType(Single), Function(owner As ModelRowViewCollection, pd As ModelColumn.PropertyDescriptor, direction As System.ComponentModel.ListSortDirection) New IndexMapper(Of Single)(owner, pd, direction)},
            {GetType(Short), Function(owner As ModelRowViewCollection, pd As ModelColumn.PropertyDescriptor, direction As System.ComponentModel.ListSortDirection) New IndexMapper(Of Short)(owner, pd, direction)},
            {GetType(String), Function(owner As ModelRowViewCollection, pd As ModelColumn.PropertyDescriptor, direction As System.ComponentModel.ListSortDirection) New IndexMapper(Of String)(owner, pd, direction)}}

            If mapperCreator.ContainsKey(sortProperty.Column.PropertyType) Then
                If _mapper IsNot Nothing Then
                    _mapper.Clear()
                End If
                _mapper = mapperCreator(sortProperty.Column.PropertyType)(Me, sortProperty, sortDirection)
                If _itemsSource IsNot Nothing Then
                    For Each curr In Me._itemsSource
                        ' Every source item is cast to ModelRow, so the source must hold only
                        ' ModelRow instances when sorting.
                        _mapper.Add(DirectCast(curr, ModelRow))
                    Next
                End If
                Return _mapper
            Else
                Return Nothing
            End If


        End Function


        ''' <summary>
        ''' Runs between BeginInit and EndInit. Existing view rows are reused in order by refreshing
        ''' them with the next base row. When none are left, the inner loop consumes the rest of the
        ''' enumerator and appends each remaining base row as a new view row through the container.
        ''' </summary>
        Private Sub InitRows(pendingRefreshActions As Queue, enumerable As IEnumerable)
            Me.BeginInit()
            Dim idx As Integer
            If enumerable IsNot Nothing Then
                Dim brw As ModelRowBase
                Dim row As ModelRowView
                Dim en = enumerable.GetEnumerator
                Do While en.MoveNext
                    brw = DirectCast(en.Current, ModelRowBase)
                    row = Me.GetNextUnusedRow(idx)
                    If row Is Nothing Then
                        Do
                            Me.Container.AddRow(Me.NewRow(brw))
                            If Not en.MoveNext Then Exit Do
                            brw = DirectCast(en.Current, ModelRowBase)
                        Loop
                        Exit Do
                    Else
                        row.Refresh(pendingRefreshActions, DirectCast(brw, ModelRow))
                        ' Keeps the per-position hash stored for this index in step with the row's
                        ' refreshed content.
                        UpdateHashCode(idx, ModelRowCollection.GetHashCode(row))
                    End If
                Loop
            End If
            Me.EndInit()
        End Sub

        Public Overrides Sub Insert(index As Integer, row As ModelRowBase)
            Me.Container.InsertRow(row, index)
        End Sub

        ''' <summary>
        ''' Unsubscribes from the source, stops mapper callbacks and marks each view row invalid;
        ''' the next ItemsSource assignment rebuilds, even when it passes the same reference.
        ''' </summary>
        Public Sub Invalidate()
            SyncLock Me
                Me.RemoveWeakEventHandler()
                _invalidated = True
                For Each curr As ModelRowView In Me
                    curr.IsRowValid = False
                Next
            End SyncLock
        End Sub

        Private _invalidated As Boolean

        ReadOnly Property Invalidated As Boolean
            Get
                Return Me._invalidated
            End Get
        End Property

        Private _itemsSource As ModelRowCollection

        ''' <summary>
        ''' The setter runs inside RefreshTree, so row refreshes caused by the rebuild are collected
        ''' in its pending-action queue.
        ''' </summary>
        Property ItemsSource As ModelRowCollection
            Get
                Return _itemsSource
            End Get
            Set(value As ModelRowCollection)
                ModelRowView.RefreshTree(Sub(pendingRefreshActions As Queue) Me.ItemsSource(pendingRefreshActions) = value)
            End Set
        End Property

        Public WriteOnly Property ItemsSource(pendingRefreshActions As Queue) As ModelRowCollection
            Set(value As ModelRowCollection)
                ' Skips the rebuild only when the same source is assigned to a valid view.
                If Not Object.ReferenceEquals(_itemsSource, value) OrElse _invalidated Then
                    Dim en As System.Collections.IEnumerable = Nothing
                    SyncLock Me
                        ' An invalidated view already unsubscribed in Invalidate, so it is
                        ' unsubscribed here only while still valid.
                        If _itemsSource IsNot Nothing AndAlso Not _invalidated Then
                            Me.RemoveWeakEventHandler()
                        End If
                        _itemsSource = value
                        Me.AddWeakEventHandler()
                        _invalidated = False
                        ' Unsorted views enumerate the new source directly; sorted views rebuild
                        ' the mapper with the same property and direction over the new source.
                        If _mapper Is Nothing Then
                            en = value
                        Else
                            en = Me.InitMapper(_mapper.PropertyDescriptor, _mapper.Direction)
                        End If
                    End SyncLock
                    ' Rows are rebuilt after the lock is released.
                    InitRows(pendingRefreshActions, en)
                End If
            End Set
        End Property


        ''' <summary>
        ''' Acts only when the base reports the change as handled. An added row becomes the tracked
        ''' edit item and is observed. A removal drops the mapper entry and becomes a Reset when the
        ''' view ends up empty. Moves pass both indexes.
        ''' </summary>
        Protected Overrides Function OnCollectionChanged(e As NotifyCollectionChangedEventArgs) As Boolean
            If MyBase.OnCollectionChanged(e) Then
                Select Case e.Action
                    Case NotifyCollectionChangedAction.Add
                        Me._currentItem_IEditableCollectionView?.RemoveObserver(Me)
                        _currentItem_IEditableCollectionView = DirectCast(e.NewItems(0), ModelRowBase)
                        Me._currentItem_IEditableCollectionView?.AddObserver(Me, True)
                        RaiseEvent ListChanged(Me, New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.ItemAdded, e.NewStartingIndex))
                    Case NotifyCollectionChangedAction.Move
                        RaiseEvent ListChanged(Me, New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.ItemMoved, e.NewStartingIndex, e.OldStartingIndex))
                    Case NotifyCollectionChangedAction.Remove
                        If _mapper IsNot Nothing Then
                            _mapper.Remove(e.OldItems(0).BasedOn)
                        End If
                        If Me.Count <> 0 Then
                            RaiseEvent ListChanged(Me, New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.ItemDeleted, e.OldStartingIndex))
                        Else
                            RaiseEvent ListChanged(Me, CommonFunctions._listChangedReset)
                        End If
                    Case NotifyCollectionChangedAction.Reset
                        RaiseEvent ListChanged(Me, CommonFunctions._listChangedReset)
                End Select
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' The setter has three outcomes: Nothing removes the entry at index when allowed; a row
        ''' not in the view is inserted into the container at index; a row already present is moved
        ''' to index when moving is allowed.
        ''' </summary>
        Default Public Overrides Property Item(index As Integer) As ModelRowBase
            Get
                Return MyBase.Item(index)
            End Get
            Set(value As ModelRowBase)
                Dim tmp As ModelRowBase = Nothing
                Dim addIx As Integer
                SyncLock WriteSyncObject
                    SyncLock Me
                        If value IsNot Nothing Then
                            ' When value is Nothing, addIx keeps its default of 0, so a successful
                            ' removal reaches the tmp branch below.
                            addIx = Me.IndexOf(value)
                        Else
                            ' Removal needs an in-range index plus permission from both this view
                            ' and the base for that row; otherwise the setter exits without any
                            ' change.
                            If index >= 0 AndAlso index < Me.Count AndAlso Me.AllowRemove AndAlso MyBase.AllowRemove(MyBase.Item(index)) Then
                                tmp = Me.RemoveAtCore(index)
                            End If
                            If tmp Is Nothing Then Exit Property
                        End If
                    End SyncLock
                    If addIx = -1 Then
                        Me.Container.InsertRow(value, index)
                    Else
                        If tmp IsNot Nothing Then
                            ' The Remove notification is raised outside the lock on Me but still
                            ' under WriteSyncObject.
                            Me.OnCollectionChanged(New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Remove, tmp, index))
                        ElseIf Me.AllowMove Then
                            ' The target index is clamped; with 3 rows, index 7 becomes 2.
                            Dim c = Me.Count - 1
                            If index < 0 Then
                                index = 0
                            ElseIf index > c Then
                                index = c
                            End If
                            If index <> addIx Then
                                With Container.Table._rows
                                    ' The table slot behind view position index is given the moved
                                    ' row's base row.
                                    .Item(.IndexOf(Me, index)) = value.BasedOn
                                End With
                            End If

                        End If
                    End If
                End SyncLock
            End Set
        End Property

    End Class

End Namespace
