' Presents a ModelRow through a ModelView. Reads and writes are routed to the inner row, or to a
' row reached from it when a view column's root belongs to another container, and values pass
' through the column's Convert and ConvertBack. The view registers as an observer of its inner row
' and forwards that row's change, state and dispose notifications as its own. Refreshing can swap
' the inner row. On non-STA threads, RefreshTree collects follow-up work in a per-thread queue and
' runs it only after the outermost callback returns. Row state mirrors the inner row unless
' temporary row state is switched on, in which case the view keeps its own value.
Imports ObroFen.Common
Imports ObroFen.Threading
Imports ObroFen.Collections.Generic
Imports ObroFen.ComponentModel
Imports System.Collections.Generic
Imports System.Threading

Namespace Data
    Partial Public Class ModelRowView
        Inherits ModelRowBase

#Region "Private Shared Fields"

        ''' <summary>
        ''' Holds one pending-refresh queue per thread, created by the factory lambda when a thread
        ''' has none; RefreshTree reads and changes it only under SyncLock on the dictionary itself.
        ''' </summary>
        Shared ReadOnly _pendingRefreshCollection As New AllowNullDictionary(Of Thread, Queue)(Function(owner As Thread) New Queue())

#End Region

#Region "Private Fields"

        ''' <summary>
        ''' The row whose data this view presents; RefreshCore can replace it, and every data,
        ''' constraint and error member below reads this field at call time.
        ''' </summary>
        Protected Friend _innerRow As ModelRow = Nothing
        ''' <summary>
        ''' Cleared elsewhere and set back to True by OnRefreshed; the IsRowValid setter raises a
        ''' change only on a real transition.
        ''' </summary>
        Private _isRowValid As Boolean = True
        ''' <summary>
        ''' Parent given at construction, possibly Nothing; it takes precedence over the inner row's
        ''' own parent in ParentRow and LogicalParent.
        ''' </summary>
        Private _parent As ModelRowBase = Nothing

#End Region

#Region "Public Constructors"

        ''' <summary>
        ''' Validation runs inside the MyBase.New argument because that is the only place code can
        ''' run before the base constructor, so a mismatched row is rejected before any base state
        ''' exists.
        ''' </summary>
        Public Sub New(container As ModelView, parent As ModelRowBase, innerRow As ModelRow)
            MyBase.New(CheckCtorArgs(container, parent, innerRow))
            _parent = parent
            _innerRow = innerRow
            ' Registering here pairs with the RemoveObserver calls in Dispose and RefreshCore, so
            ' the view only ever observes its current inner row.
            innerRow.AddObserver(Me, True)
        End Sub

        ''' <summary>
        ''' A row view without a parent row.
        ''' </summary>
        Public Sub New(container As ModelView, innerRow As ModelRow)
            Me.New(container, Nothing, innerRow)
        End Sub

        ''' <summary>
        ''' Passes the container straight through on success. A Nothing container or innerRow fails
        ''' with a NullReferenceException on the comparison, not an ArgumentException.
        ''' </summary>
        Private Shared Function CheckCtorArgs(container As ModelView, parent As ModelRowBase, innerRow As ModelRow) As ModelView
            ' The view's BasedOn must be the very same instance as the inner row's container;
            ' equal but distinct objects are still rejected.
            If container.BasedOn IsNot innerRow.Container Then Throw New ArgumentException("innerRow.Table does not match View.Table")
            Return container
        End Function

#End Region

#Region "Protected Sub Dispose(Boolean)"

        ''' <summary>
        ''' The _isDisposed guard makes a second Dispose a no-op, so the observer is removed and the
        ''' base is disposed at most once.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If Not _isDisposed Then
                ' Unhooking before base disposal stops inner-row notifications from reaching a
                ' half-disposed view; the null-conditional covers an inner row that RefreshCore
                ' set to Nothing.
                _innerRow?.RemoveObserver(Me)
                MyBase.Dispose(disposing)
            End If
        End Sub

#End Region

#Region "Protected Function GetInheritedPropertiesContainer() As IExtendedPropertiesContainer"

        ''' <summary>
        ''' Inherited extended properties come from whatever the inner row is at call time, so they
        ''' follow a row swap made by Refresh.
        ''' </summary>
        Protected Overrides Function GetInheritedPropertiesContainer() As Interfaces.IExtendedPropertiesContainer
            Return _innerRow
        End Function

#End Region

#Region "Public Methods"

        ''' <summary>
        ''' The inner row is committed first so that the view-level AcceptChanges receives the inner
        ''' row's resulting state, not its state before the commit.
        ''' </summary>
        Public Overrides Sub AcceptChanges()
            _innerRow.AcceptChanges(True)
            AcceptChanges(_innerRow.State)
        End Sub

        ''' <summary>
        ''' The reference is captured because deleting the inner row can lead to _innerRow being
        ''' reassigned, for example through RefreshCore.
        ''' </summary>
        Public Overrides Sub Delete()
            Dim currentInnerRow As ModelRow = _innerRow
            _innerRow.Delete()
            ' The view-level delete runs only when the view still wraps the row that was deleted;
            ' after a swap, the new row's state would be wrong for it.
            If ReferenceEquals(currentInnerRow, _innerRow) Then Delete(_innerRow.State)
        End Sub

        Public Overrides Sub RejectChanges()
            _innerRow.RejectChanges(True)
            RejectChanges(_innerRow.State)
        End Sub

#End Region

#Region "Friend Property ProvideTemporaryRowState As Boolean"

        ''' <summary>
        ''' Only switching the mode here also resets the view's own state to the inner row's state.
        ''' </summary>
        Friend Property ProvideTemporaryRowState As Boolean
            Get
                Return _allowTemporaryRowState
            End Get
            Set(value As Boolean)
                _allowTemporaryRowState = value
                ' MyBase is called directly because the overridden SetRowState ignores writes
                ' while the mode is off; this keeps _rowState in sync either way.
                MyBase.SetRowState(_innerRow.State)
            End Set
        End Property

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' With temporary row state off, the inner row's live state is returned; with it on, the
        ''' view's own _rowState is. A disposed view, or one without an inner row, always reports
        ''' Detached.
        ''' </summary>
        Public Overrides ReadOnly Property State As DataRowState
            Get
                If Not _isDisposed AndAlso _innerRow IsNot Nothing Then
                    If Not _allowTemporaryRowState Then Return _innerRow.State
                    Return _rowState
                Else
                    Return DataRowState.Detached
                End If
            End Get
        End Property

#End Region

#Region "Public Methods"

        ''' <summary>
        ''' Without temporary row state these setters do nothing, because State then mirrors the
        ''' inner row and a local value would never be read.
        ''' </summary>
        Public Overrides Sub SetAdded()
            If _allowTemporaryRowState Then MyBase.SetRowState(DataRowState.Added)
        End Sub

        Public Overrides Sub SetModified()
            If _allowTemporaryRowState Then MyBase.SetRowState(DataRowState.Modified)
        End Sub

#End Region

#Region "Protected Friend Sub SetRowState(DataRowState)"

        ''' <summary>
        ''' Same gate for callers inside the assembly; outside temporary mode, state comes only from
        ''' OnInnerRowStateChanged.
        ''' </summary>
        Protected Friend Overrides Sub SetRowState(value As DataRowState)
            If _allowTemporaryRowState Then MyBase.SetRowState(value)
        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Returns the inner row's collection as is, or Nothing when there is no inner row.
        ''' </summary>
        Public ReadOnly Property RootSelfRelationViews As ModelRow.RootSelfRelationViewCollection
            Get
                If _innerRow IsNot Nothing Then
                    Return _innerRow.RootSelfRelationViews
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Public access always asks for an instance to be created when none exists.
        ''' </summary>
        Public ReadOnly Property SelfRelationView As ModelView
            Get
                Return Me.SelfRelationView(True)
            End Get
        End Property

        ''' <value>Die neu erstellte <see cref="ModelView"/></value>
        ''' <returns>Das neu erstellte <see cref="ModelView"/> visuell verschachtelter Datensätze oder, wenn keine vorhanden sind, <see langword="Nothing"/></returns>
        ''' <remarks><paramref name="ensureInstance"/> bestimmt, ob nur ein bestehende Instanz geliefert werden soll (False) oder, ob eine neue erstellt werden soll (True)</remarks>
        Friend ReadOnly Property [SelfRelationView](ensureInstance As Boolean) As ModelView
            Get
                ' Passing False only looks up an existing view; Refresh relies on this to compare
                ' before and after without creating one.
                If _innerRow IsNot Nothing Then Return _innerRow.SelfRelationView(ensureInstance)
                Return Nothing
            End Get
        End Property

#End Region

#Region "Private Sub OnSelfRelationViewChanged(ModelRow, PropertyChangedEventArgs(Of ModelView)) Implements ModelRow.IObserver.OnSelfRelationViewChanged"

        ''' <summary>
        ''' wird aufgerufen, wenn innerRow.SelfRelationView geändert hat
        ''' </summary>
        Private Sub OnSelfRelationViewChanged(sender As ModelRow, e As PropertyChangedEventArgs(Of ModelView)) Implements ModelRow.IObserver.OnSelfRelationViewChanged
            ' The inner row's event arguments are copied with the inner row as sender and raised
            ' as the view's own change.
            OnPropertyChanged(e.Copy(sender))
        End Sub

#End Region

#Region "Private Shared Sub ExecutePendingRefreshActions(pendingRefreshActions As Queue, secondChance As Boolean)"

        ''' <summary>
        ''' Drains the queue in FIFO order. Each item is dispatched by its type, and an exception
        ''' from one item is swallowed so the rest still run. In second-chance mode, after a thread
        ''' abort, only row-view refreshes and OnSecondChanceCall entries run; ModelView assignments
        ''' and plain Actions are skipped.
        ''' </summary>
        Private Shared Sub ExecutePendingRefreshActions(pendingRefreshActions As Queue, secondChance As Boolean)
            Do While pendingRefreshActions.Count <> 0
                Dim pendingRefreshAction As Object = pendingRefreshActions.Dequeue
                Try
                    ' Row views come from RefreshCore, which enqueues a row only after its detail
                    ' views have queued their own work, so its OnRefreshed runs after theirs.
                    If TypeOf pendingRefreshAction Is ModelRowView Then
                        DirectCast(pendingRefreshAction, ModelRowView).OnRefreshed()
                    ElseIf TypeOf pendingRefreshAction Is OnSecondChanceCall Then
                        DirectCast(pendingRefreshAction, OnSecondChanceCall).Invoke()
                    ElseIf Not secondChance Then
                        If TypeOf pendingRefreshAction Is ModelView Then
                            ' A ModelView entry is a pair: the next queued item is the row
                            ' collection to assign, and the queue is passed as the indexer
                            ' argument so the assignment can enqueue more work that this same loop
                            ' then runs.
                            DirectCast(pendingRefreshAction, ModelView).ItemsSource(pendingRefreshActions) = DirectCast(pendingRefreshActions.Dequeue, Collections.ModelRowCollection)
                        ElseIf TypeOf pendingRefreshAction Is Action Then
                            DirectCast(pendingRefreshAction, Action).Invoke()
                        End If
                    End If
                Catch
                End Try
            Loop
        End Sub

#End Region

#Region "Protected Overridable Sub OnRefreshed()"

        ''' <summary>
        ''' The detail-view notifications carry Nothing as the old value, so listeners must re-read
        ''' the property rather than diff against it. DetailViews is published under two property
        ''' names.
        ''' </summary>
        Protected Overridable Sub OnRefreshed()
            OnPropertyChanged("DetailView", Nothing, DetailViews)
            OnPropertyChanged("DetailViews", Nothing, DetailViews)
            OnPropertyChanged("RootSelfRelationViews", Nothing, RootSelfRelationViews)
            ' Marking the row valid last means listeners see the new detail views before the row
            ' reports itself valid again.
            IsRowValid = True
        End Sub

#End Region

#Region "Protected Friend Overridable Sub Refresh(pendingRefreshActions As Queue, innerRow As ModelRow)"

        ''' <summary>
        ''' When the inner row changes, the self-relation view is compared by reference before and
        ''' after the swap, and a SelfRelationView change is raised only if it differs. With the
        ''' same row, only the refresh part of RefreshCore runs and no per-column changes are
        ''' raised.
        ''' </summary>
        Protected Friend Overridable Sub Refresh(pendingRefreshActions As Queue, innerRow As ModelRow)
            If Not ReferenceEquals(_innerRow, innerRow) Then
                ' False keeps the comparison from creating a view; two missing views both give
                ' Nothing and raise nothing.
                Dim oldSelfRelationView As ModelView = Me.SelfRelationView(False)
                RefreshCore(pendingRefreshActions, innerRow, True)
                Dim newSelfRelationView As ModelView = Me.SelfRelationView(False)
                If Not ReferenceEquals(oldSelfRelationView, newSelfRelationView) Then
                    ' Without a queue, which is the STA path of RefreshTree, the change is raised
                    ' at once.
                    If pendingRefreshActions Is Nothing Then
                        OnPropertyChanged(CommonFunctions.CreatePropertyChangedEventArgs("SelfRelationView", oldSelfRelationView, newSelfRelationView))
                    Else
                        ' Deferred as an OnSecondChanceCall so that it still fires when the queue
                        ' is drained in second-chance mode after a thread abort.
                        pendingRefreshActions.Enqueue(New OnSecondChanceCall(Sub() OnPropertyChanged(CommonFunctions.CreatePropertyChangedEventArgs("SelfRelationView", oldSelfRelationView, newSelfRelationView))))
                    End If
                End If
            Else
                ' Same row: no observer swap and no per-column comparison; the view is only
                ' refreshed or queued.
                RefreshCore(pendingRefreshActions, innerRow, False)
            End If
        End Sub

#End Region

#Region "Private Sub RefreshCore(pendingRefreshActions As Queue, innerRow As ModelRow, raisePropertyChanged As Boolean)"

        ''' <summary>
        ''' With raisePropertyChanged the observer moves from the old inner row to the new one. The
        ''' item arrays before and after the swap are then compared on the thread pool, so this
        ''' method returns before any per-column event is raised. Last, the view is refreshed
        ''' directly or queued behind its detail views.
        ''' </summary>
        Private Sub RefreshCore(pendingRefreshActions As Queue, innerRow As ModelRow, raisePropertyChanged As Boolean)
            If raisePropertyChanged Then
                ' Read before reassigning _innerRow, because ItemArray reflects the current inner
                ' row.
                Dim oldItemArray() As Object = ItemArray
                _innerRow?.RemoveObserver(Me)
                _innerRow = innerRow
                innerRow?.AddObserver(Me, True)
                Dim newItemArray() As Object = ItemArray
                ' The closure captures both arrays and reads _container's column buffer when it
                ' runs on the pool, not when it is scheduled.
                ObroFen.Threading.ThreadPool.Execute(Sub()
                                                                     ' Only indexes present in both arrays are compared:
                                                                     ' old length 5 and new length 3 give len = 2, so
                                                                     ' indexes 0 to 2 are checked. Two empty arrays give
                                                                     ' -1 and no iterations.
                                                                     Dim len As Integer = Math.Min(oldItemArray.Length, newItemArray.Length) - 1
                                                                     For index As Integer = 0 To len
                                                                         Dim column As ModelColumn = _container._columns.ColumnBuffer(index)
                                                                         ' A column whose service check fails raises no
                                                                         ' change even when its value differs.
                                                                         If DirectCast(Me, ModelRowContainerBase.ModelRowContainerBaseService)(column) Then
                                                                             If Not Lib04.Common.CommonFunctions.CommonFunctions.Equals(oldItemArray(index), newItemArray(index)) Then OnPropertyChanged(New Data.ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(column, oldItemArray(index), newItemArray(index)))
                                                                         End If
                                                                     Next
                                                                 End Sub)
            End If
            ' A Nothing queue means immediate mode: no detail views are refreshed here and
            ' OnRefreshed runs at once.
            If pendingRefreshActions Is Nothing Then
                OnRefreshed()
            Else
                ' Detail views queue their work before this row is enqueued, so the draining loop
                ' reaches them first.
                DetailViews.Refresh(pendingRefreshActions)
                pendingRefreshActions.Enqueue(Me)
            End If
        End Sub

#End Region

#Region "Public Shared Sub RefreshTree(callback As Action(Of Queue))"

        ''' <summary>
        ''' Runs a refresh and batches the follow-up work. On an STA thread the callback gets
        ''' Nothing and all work happens inline. On other threads, nested calls on the same thread
        ''' share one queue, and only the call that created the entry drains it in its Finally and
        ''' then removes it, so the work runs once after the outermost callback has returned.
        ''' </summary>
        Public Shared Sub RefreshTree(callback As Action(Of Queue))
            Dim currentThread As Thread = Thread.CurrentThread
            ' ApartmentState is checked on every call, so the same code batches or not depending
            ' only on the calling thread.
            If currentThread.GetApartmentState = ApartmentState.STA Then
                callback.Invoke(Nothing)
            Else
                Dim newDictionaryEntry As Boolean = Nothing
                Dim pendingRefreshActions As Queue = Nothing
                ' The outer Finally makes sure the queue is drained and the entry removed even
                ' when the callback throws.
                Try
                    ' An empty Try with the work in Finally: the runtime defers a thread abort
                    ' until a finally block completes, so the lookup and the setting of
                    ' newDictionaryEntry cannot be torn apart.
                    Try
                    Finally
                        SyncLock _pendingRefreshCollection
                            _pendingRefreshCollection.TryGetOrCreateItem(currentThread, pendingRefreshActions, newDictionaryEntry)
                        End SyncLock
                    End Try
                    ' The same queue instance is given to every nested call on this thread.
                    callback.Invoke(pendingRefreshActions)
                Finally
                    ' Only the outermost call sees True; nested calls found an existing entry and
                    ' leave draining to it.
                    If newDictionaryEntry Then
                        Try
                            ExecutePendingRefreshActions(pendingRefreshActions, False)
                        Catch ex As ThreadAbortException
                            ' If an abort interrupts the first pass, the rest of the queue is
                            ' drained again in second-chance mode, running only the row refreshes
                            ' and OnSecondChanceCall entries.
                            ExecutePendingRefreshActions(pendingRefreshActions, True)
                        End Try
                        ' The entry is removed only after draining, so RefreshTree calls made
                        ' while draining find the entry, reuse the queue and do not drain it
                        ' themselves.
                        SyncLock _pendingRefreshCollection
                            _pendingRefreshCollection.Remove(currentThread)
                        End SyncLock
                    End If
                End Try
            End If
        End Sub

#End Region

#Region "Public Overrides Function Get(Of TProperty)(column As Generic.ModelColumn(Of TProperty)) As TProperty"

        ''' <summary>
        ''' Typed reads go through the column's storage, which must be a ModelViewStorage of the
        ''' same TProperty; any other storage fails the DirectCast.
        ''' </summary>
        Public Overrides Function [Get](Of TProperty)(column As Generic.ModelColumn(Of TProperty)) As TProperty
            If column Is Nothing Then Throw New ArgumentNullException("column")
            Return DirectCast(column._columnStorage, Storage.StorageManager.ModelViewStorage(Of TProperty)).Get(Me)
        End Function

#End Region

#Region "Public Overrides Function Get(Of TProperty)(column As Generic.ModelColumn(Of TProperty), mulId As String) As TProperty"

        Public Overrides Function [Get](Of TProperty)(column As Generic.ModelColumn(Of TProperty), mulId As String) As TProperty
            If column Is Nothing Then Throw New ArgumentNullException("column")
            Return DirectCast(column._columnStorage, Storage.StorageManager.ModelViewStorage(Of TProperty)).Get(Me, mulId)
        End Function

#End Region

#Region "Public Overrides Function Get(Of TProperty)(column As Generic.ModelColumn(Of TProperty), rowVersion As DataRowVersion) As TProperty"

        ''' <summary>
        ''' The storage path is used when the requested version fits the view's filter: Original on
        ''' a view whose filter has no CurrentRows bits, or any other version on a view that has
        ''' them. Otherwise the read falls back to the versioned Item.
        ''' </summary>
        Public Overrides Function [Get](Of TProperty)(column As Generic.ModelColumn(Of TProperty), rowVersion As DataRowVersion) As TProperty
            If column Is Nothing Then Throw New ArgumentNullException("column")
            ' CurrentRows is Unchanged, Added and ModifiedCurrent (value 22). With the Deleted
            ' filter (8), 8 And 22 = 0 gives True, so Original gives True = True and uses storage,
            ' while Current gives False = True and goes to Item. With the CurrentRows filter,
            ' Current gives False = False and uses storage.
            If (rowVersion = DataRowVersion.Original) = ((View.RowStateFilter And DataViewRowState.CurrentRows) = 0) Then
                Return DirectCast(column._columnStorage, Storage.StorageManager.ModelViewStorage(Of TProperty)).Get(Me)
            Else
                ' CType applies Visual Basic conversion to the object Item returns, so a Nothing
                ' result becomes TProperty's default value.
                Return CType(Item(column, rowVersion), TProperty)
            End If
        End Function

#End Region

#Region "Public Overrides Function Get(Of TProperty)(column As Generic.ModelColumn(Of TProperty), mulId As String, rowVersion As DataRowVersion) As TProperty"

        Public Overrides Function [Get](Of TProperty)(column As Generic.ModelColumn(Of TProperty), mulId As String, rowVersion As DataRowVersion) As TProperty
            If column Is Nothing Then Throw New ArgumentNullException("column")
            If (rowVersion = DataRowVersion.Original) = ((View.RowStateFilter And DataViewRowState.CurrentRows) = 0) Then
                Return DirectCast(column._columnStorage, Storage.StorageManager.ModelViewStorage(Of TProperty)).Get(Me, mulId)
            Else
                Return CType(Item(column, mulId, rowVersion), TProperty)
            End If
        End Function

#End Region

#Region "Public Overrides Property Item(column As ModelColumn) As Object"

        ''' <summary>
        ''' Every Item overload finds the backing row the same way: it starts at the inner row, and
        ''' when the column's root lives in another container it navigates there with GetRow. Reads
        ''' return DefaultValue when no row is found, and writes are silently dropped.
        ''' </summary>
        Public Overrides Property Item(column As ModelColumn) As Object
            Get
                If column Is Nothing Then Throw New ArgumentNullException("column")
                ' BasedOn returns the inner row, so this fails with a NullReferenceException when
                ' no inner row is set.
                Dim row As ModelRowBase = BasedOn()
                Dim columnRoot As ModelColumn = column.Root
                ' Containers are compared by reference; a root column of the inner row's own
                ' container is read directly.
                If columnRoot.Container IsNot row.Container Then row = row.GetRow(columnRoot)
                If row IsNot Nothing Then
                    Return column.Convert(Me, row(columnRoot))
                Else
                    ' DefaultValue is returned without Convert, unlike a found value.
                    Return column.DefaultValue
                End If
            End Get
            Set(value As Object)
                ' The setter is guarded the same way as the getter and needs the same inner row.
                If column Is Nothing Then Throw New ArgumentNullException("column")
                Dim row As ModelRowBase = BasedOn()
                Dim columnRoot As ModelColumn = column.Root
                If columnRoot.Container IsNot row.Container Then row = row.GetRow(columnRoot)
                ' The stored root value is read first and handed to ConvertBack, so the conversion
                ' can build the new root value from the current one.
                If row IsNot Nothing Then row(columnRoot) = column.ConvertBack(Me, value, row(columnRoot))
            End Set
        End Property

        Public Overrides Property Item(column As ModelColumn, mulId As String) As Object
            Get
                If column Is Nothing Then Throw New ArgumentNullException("column")
                Dim row As ModelRowBase = BasedOn()
                Dim columnRoot As ModelColumn = column.Root
                If columnRoot.Container IsNot row.Container Then row = row.GetRow(columnRoot)
                If row IsNot Nothing Then
                    Return column.Convert(Me, row(columnRoot, mulId))
                Else
                    Return column.DefaultValue
                End If
            End Get
            Set(value As Object)
                If column Is Nothing Then Throw New ArgumentNullException("column")
                Dim row As ModelRowBase = BasedOn()
                Dim columnRoot As ModelColumn = column.Root
                If columnRoot.Container IsNot row.Container Then row = row.GetRow(columnRoot)
                If row IsNot Nothing Then row(columnRoot, mulId) = column.ConvertBack(Me, value, row(columnRoot, mulId))
            End Set
        End Property

        ''' <summary>
        ''' A read-only versioned read: the row version is passed through to the backing row, and
        ''' the result is converted like an unversioned read.
        ''' </summary>
        Public Overrides ReadOnly Property Item(column As ModelColumn, rowVersion As DataRowVersion) As Object
            Get
                If column Is Nothing Then Throw New ArgumentNullException("column")
                Dim row As ModelRowBase = BasedOn()
                Dim columnRoot As ModelColumn = column.Root
                If columnRoot.Container IsNot row.Container Then row = row.GetRow(columnRoot)
                If row IsNot Nothing Then
                    Return column.Convert(Me, row(columnRoot, rowVersion))
                Else
                    Return column.DefaultValue
                End If
            End Get
        End Property

        Public Overrides ReadOnly Property Item(column As ModelColumn, mulId As String, rowVersion As DataRowVersion) As Object
            Get
                If column Is Nothing Then Throw New ArgumentNullException("column")
                Dim row As ModelRowBase = BasedOn()
                Dim columnRoot As ModelColumn = column.Root
                If columnRoot.Container IsNot row.Container Then row = row.GetRow(columnRoot)
                If row IsNot Nothing Then
                    Return column.Convert(Me, row(columnRoot, mulId, rowVersion))
                Else
                    Return column.DefaultValue
                End If
            End Get
        End Property

#End Region

#Region "Public Overrides Function IsEmpty(column As ModelColumn) As Boolean"

        ''' <summary>
        ''' Unlike Item, this uses column.BasedOn instead of Root, reads _innerRow directly and has
        ''' no null check on column, so a Nothing column throws a NullReferenceException.
        ''' </summary>
        Public Overrides Function IsEmpty(column As ModelColumn) As Boolean
            Dim row As ModelRow = _innerRow
            column = column.BasedOn
            ' GetRow's result is cast to ModelRow; a row of another type fails the DirectCast.
            If row.Container IsNot column.Container Then row = DirectCast(row.GetRow(column), ModelRow)
            ' A row that cannot be reached counts as empty.
            Return row Is Nothing OrElse row.IsEmpty(column)
        End Function

#End Region

#Region "Public Overrides Function IsEmpty(column As ModelColumn, rowVersion As DataRowVersion) As Boolean"

        Public Overrides Function IsEmpty(column As ModelColumn, rowVersion As DataRowVersion) As Boolean
            Dim row As ModelRow = _innerRow
            column = column.BasedOn
            If row.Container IsNot column.Container Then row = DirectCast(row.GetRow(column), ModelRow)
            Return row Is Nothing OrElse row.IsEmpty(column, rowVersion)
        End Function

#End Region

#Region "Public Overrides Sub [Set](Of TProperty)(column As Generic.ModelColumn(Of TProperty), value As TProperty)"

        ''' <summary>
        ''' CType lets Visual Basic conversions apply to the storage object, unlike the DirectCast
        ''' used by Get; the storage still has to convert to ModelViewStorage of TProperty.
        ''' </summary>
        Public Overrides Sub [Set](Of TProperty)(column As Generic.ModelColumn(Of TProperty), value As TProperty)
            If column Is Nothing Then Throw New ArgumentNullException("column")
            CType(column._columnStorage, Storage.StorageManager.ModelViewStorage(Of TProperty)).Set(Me, value)
        End Sub

#End Region

#Region "Public Overrides Sub [Set](Of TProperty)(column As Generic.ModelColumn(Of TProperty), mulId As String, value As TProperty)"

        Public Overrides Sub [Set](Of TProperty)(column As Generic.ModelColumn(Of TProperty), mulId As String, value As TProperty)
            If column Is Nothing Then Throw New ArgumentNullException("column")
            CType(column._columnStorage, Storage.StorageManager.ModelViewStorage(Of TProperty)).Set(Me, mulId, value)
        End Sub

#End Region

#Region "Friend Overrides Sub StreamIn(column As ModelColumn, value As Object)"

        ''' <summary>
        ''' The current raw value from StreamOut is given to ConvertBack, and the result is written
        ''' with StreamIn on the backing row; an unreachable row makes this a no-op.
        ''' </summary>
        Friend Overrides Sub StreamIn(column As ModelColumn, value As Object)
            If column Is Nothing Then Throw New ArgumentNullException("column")
            Dim row As ModelRowBase = BasedOn()
            Dim columnRoot As ModelColumn = column.Root
            If columnRoot.Container IsNot row.Container Then row = row.GetRow(columnRoot)
            ' The read and write both go to the same resolved row and root column, so ConvertBack
            ' sees exactly the value it replaces.
            If row IsNot Nothing Then row.StreamIn(columnRoot, column.ConvertBack(Me, value, row.StreamOut(columnRoot)))
        End Sub

#End Region

#Region "Friend Overrides Function StreamOut(column As ModelColumn) As Object"

        ''' <summary>
        ''' Raw values are read with StreamOut and still converted for this view; an unreachable row
        ''' gives the column's DefaultValue.
        ''' </summary>
        Friend Overrides Function StreamOut(column As ModelColumn) As Object
            If column Is Nothing Then Throw New ArgumentNullException("column")
            Dim row As ModelRowBase = BasedOn()
            Dim columnRoot As ModelColumn = column.Root
            If columnRoot.Container IsNot row.Container Then row = row.GetRow(columnRoot)
            If row IsNot Nothing Then Return column.Convert(Me, row.StreamOut(columnRoot))
            Return column.DefaultValue
        End Function

        Friend Overrides Function StreamOut(column As ModelColumn, rowVersion As DataRowVersion) As Object
            If column Is Nothing Then Throw New ArgumentNullException("column")
            Dim row As ModelRowBase = BasedOn()
            Dim columnRoot As ModelColumn = column.Root
            If columnRoot.Container IsNot row.Container Then row = row.GetRow(columnRoot)
            If row IsNot Nothing Then Return column.Convert(Me, row.StreamOut(columnRoot, rowVersion))
            Return column.DefaultValue
        End Function

#End Region

#Region "Public Overrides Sub UpdateItemOptimisticLock(column As ModelColumn, value As Object, version As DataRowVersion)"

        ''' <summary>
        ''' A Nothing column is silently ignored here instead of throwing, unlike Item and StreamIn.
        ''' </summary>
        Public Overrides Sub UpdateItemOptimisticLock(column As ModelColumn, value As Object, version As DataRowVersion)
            If column IsNot Nothing Then
                Dim row As ModelRowBase = BasedOn()
                Dim columnRoot As ModelColumn = column.Root
                If columnRoot.Container IsNot row.Container Then row = row.GetRow(columnRoot)
                ' ConvertBack gets the current root value through the default indexer, not through
                ' the requested version.
                If row IsNot Nothing Then row.UpdateItemOptimisticLock(columnRoot, column.ConvertBack(Me, value, row(columnRoot)), version)
            End If
        End Sub

#End Region

#Region "Public Overrides Sub UpdateItemOptimisticLock(column As ModelColumn, value As Object, mulId As String, version As DataRowVersion)"

        Public Overrides Sub UpdateItemOptimisticLock(column As ModelColumn, value As Object, mulId As String, version As DataRowVersion)
            If column IsNot Nothing Then
                Dim row As ModelRowBase = BasedOn()
                Dim columnRoot As ModelColumn = column.Root
                If columnRoot.Container IsNot row.Container Then row = row.GetRow(columnRoot)
                If row IsNot Nothing Then row.UpdateItemOptimisticLock(columnRoot, column.ConvertBack(Me, value, row(columnRoot, mulId)), mulId, version)
            End If
        End Sub

#End Region

#Region "Public Overrides ReadOnly Property ChildRowConstraints(childTableName As String) As PatConstants.enumConstraints"

        ''' <summary>
        ''' Delegated as is; child table names are not mapped through the view's columns.
        ''' </summary>
        Public Overrides ReadOnly Property ChildRowConstraints(childTableName As String) As PatConstants.enumConstraints
            Get
                Return _innerRow.ChildRowConstraints(childTableName)
            End Get
        End Property

#End Region

#Region "Public Overrides ReadOnly Property ColumnConstraints(column As ModelColumn) As PatConstants.enumConstraints"

        Public Overrides ReadOnly Property ColumnConstraints(column As ModelColumn) As PatConstants.enumConstraints
            Get
                ' Returning Nothing for an enum type yields its default (zero) value, not a null
                ' reference.
                If column Is Nothing Then
                    Return Nothing
                Else
                    column = column.Root
                    ' Root columns of the inner row's own container are answered by the inner row;
                    ' any other root column goes through GetRow.
                    If _innerRow.Container Is column.Container Then
                        Return _innerRow.ColumnConstraints(column)
                    Else
                        ' A related row that cannot be reached reports default constraints, the
                        ' same as a Nothing column.
                        Dim row As ModelRow = DirectCast(_innerRow.GetRow(column), ModelRow)
                        If row Is Nothing Then Return Nothing
                        Return row.ColumnConstraints(column)
                    End If
                End If
            End Get
        End Property

#End Region

#Region "Public Overrides Property RowConstraints As PatConstants.enumConstraints"

        Public Overrides Property RowConstraints As PatConstants.enumConstraints
            Get
                Return _innerRow.RowConstraints
            End Get
            Set(value As PatConstants.enumConstraints)
                _innerRow.RowConstraints = value
            End Set
        End Property

#End Region

#Region "Friend Overrides Sub SetConstraintsCore(childTableOrColumnName As String, value As PatConstants.enumConstraints)"

        ''' <summary>
        ''' The name is looked up among the view's columns first. A name that is not a view column
        ''' is passed through unchanged, which lets child table names reach the inner row. A view
        ''' column is translated to its root column's name on the row that owns the root.
        ''' </summary>
        Friend Overrides Sub SetConstraintsCore(childTableOrColumnName As String, value As PatConstants.enumConstraints)
            Dim column As ModelColumn = _container._columns(childTableOrColumnName)
            ' Any name the view does not know is passed through, so typos are not rejected here.
            If column Is Nothing Then
                _innerRow.SetConstraintsCore(childTableOrColumnName, value)
            Else
                ' This branch asks whether the view column belongs to this view's container, not
                ' whether its root belongs to the inner row's container, and it sends the root's
                ' name to the inner row.
                If column.Container Is _container Then
                    _innerRow.SetConstraintsCore(column.Root.Name, value)
                Else
                    column = column.Root
                    ' The null-conditional skips the write when GetRow finds no related row.
                    _innerRow.GetRow(column)?.SetConstraintsCore(column.Name, value)
                End If
            End If
        End Sub

#End Region

#Region "Friend Overrides Sub SetRowConstraints(oldValue As PatConstants.enumConstraints, newValue As PatConstants.enumConstraints)"

        Friend Overrides Sub SetRowConstraints(oldValue As PatConstants.enumConstraints, newValue As PatConstants.enumConstraints)
            _innerRow.SetRowConstraints(oldValue, newValue)
        End Sub

#End Region

#Region "Public Overrides Property ColumnError(columnName As String) As String"

        ''' <summary>
        ''' Like SetConstraintsCore, the name is resolved through the view's columns, but unknown
        ''' names give Nothing instead of being passed through.
        ''' </summary>
        Public Overrides Property ColumnError(columnName As String) As String
            Get
                Dim column As ModelColumn = _container._columns(columnName)
                If column Is Nothing Then
                    Return Nothing
                ElseIf column.Container Is _container Then
                    ' Errors are stored under the root column's name on the inner row, so views
                    ' sharing a root column share its error text.
                    Return _innerRow.ColumnError(column.Root.Name)
                Else
                    Dim row As ModelRow = DirectCast(_innerRow.GetRow(column), ModelRow)
                    If row Is Nothing Then Return Nothing
                    Return row.ColumnError(column.Root.Name)
                End If
            End Get
            Set(value As String)
                ' Setting an error for an unknown name or an unreachable row is silently ignored.
                Dim column As ModelColumn = _container._columns(columnName)
                If column IsNot Nothing Then
                    If column.Container Is _container Then
                        _innerRow.ColumnError(column.Root.Name) = value
                    Else
                        column = column.Root
                        Dim row As ModelRow = DirectCast(_innerRow.GetRow(column), ModelRow)
                        If row IsNot Nothing Then row.ColumnError(column.Name) = value
                    End If
                End If
            End Set
        End Property

#End Region

#Region "Public Overrides Property RowError As String"

        Public Overrides Property RowError As String
            Get
                Return _innerRow.RowError
            End Get
            Set(value As String)
                _innerRow.RowError = value
            End Set
        End Property

#End Region

#Region "Public Overrides Property ValidationMessage(columnName As String) As String"

        ''' <summary>
        ''' Resolved exactly like ColumnError: unknown names read as Nothing and their writes are
        ''' ignored, and known names map to the root column's name on the owning row.
        ''' </summary>
        Public Overrides Property ValidationMessage(columnName As String) As String
            Get
                Dim column As ModelColumn = _container._columns(columnName)
                If column Is Nothing Then
                    Return Nothing
                ElseIf column.Container Is _container Then
                    Return _innerRow.ValidationMessage(column.Root.Name)
                Else
                    Dim row As ModelRow = DirectCast(_innerRow.GetRow(column), ModelRow)
                    If row Is Nothing Then Return Nothing
                    Return row.ValidationMessage(column.Root.Name)
                End If
            End Get
            Set(value As String)
                Dim column As ModelColumn = _container._columns(columnName)
                If column IsNot Nothing Then
                    If column.Container Is _container Then
                        _innerRow.ValidationMessage(column.Root.Name) = value
                    Else
                        column = column.Root
                        Dim row As ModelRow = DirectCast(_innerRow.GetRow(column), ModelRow)
                        If row IsNot Nothing Then row.ValidationMessage(column.Name) = value
                    End If
                End If
            End Set
        End Property

#End Region

#Region "Public Overrides Function BasedOn() As ModelRow"

        ''' <summary>
        ''' Always the current inner row, so every Item, StreamIn and StreamOut call follows a swap
        ''' made by Refresh.
        ''' </summary>
        Public Overrides Function BasedOn() As ModelRow
            Return Row
        End Function

#End Region

#Region "Public Overrides Function GetRow(column As ModelColumn) As ModelRowBase"

        ''' <summary>
        ''' Columns of this view resolve to the view itself; any other column is resolved from the
        ''' inner row, and a missing inner row gives Nothing.
        ''' </summary>
        Public Overrides Function GetRow(column As ModelColumn) As ModelRowBase
            If column.Container Is _container Then Return Me
            Return Row?.GetRow(column)
        End Function

#End Region

#Region "Public Overrides ReadOnly Property InnerRow As ModelRow"

        Public Overrides ReadOnly Property InnerRow As ModelRow
            Get
                Return _innerRow
            End Get
        End Property

#End Region

#Region "Public NotOverridable Overrides Property IsRowValid As Boolean"

        ''' <summary>
        ''' NotOverridable, so the only-raise-on-change rule holds for every subclass.
        ''' </summary>
        Public NotOverridable Overrides Property IsRowValid As Boolean
            Get
                Return _isRowValid
            End Get
            Set(value As Boolean)
                ' The old value is given as Not value; this is exact for a Boolean that actually
                ' changed.
                If value <> _isRowValid Then
                    _isRowValid = value
                    OnPropertyChanged("IsRowValid", Not value, value)
                End If
            End Set
        End Property

#End Region

#Region "Public Overridable ReadOnly Property LogicalParent As ModelRowBase"

        ''' <summary>
        ''' When this row belongs to a ModelView, that view's self-relation parent row wins and its
        ''' ParentRow is the fallback. Without a view, the constructor's parent is used, or
        ''' ParentRow when none was given.
        ''' </summary>
        Public Overridable ReadOnly Property LogicalParent As ModelRowBase
            Get
                Dim thisAsView As ModelView = View
                If thisAsView IsNot Nothing Then
                    ' If() with two operands returns the first one unless it is Nothing.
                    Return If(thisAsView.SelfRelationParentRow, thisAsView.ParentRow)
                ElseIf _parent Is Nothing Then
                    Return ParentRow
                Else
                    Return _parent
                End If
            End Get
        End Property

        Public ReadOnly Property LogicalParentRow As ModelRow
            Get
                Dim parentRowView As ModelRowBase = LogicalParent
                If parentRowView IsNot Nothing Then Return parentRowView.BasedOn
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property LogicalParentRowView As ModelRowView
            Get
                Return TryCast(LogicalParent, ModelRowView)
            End Get
        End Property

#End Region

#Region "Public Overrides ReadOnly Property ParentRow As ModelRow"

        Public Overrides ReadOnly Property ParentRow As ModelRow
            Get
                ' The constructor's parent takes precedence over the inner row's own parent.
                If _parent IsNot Nothing Then Return _parent.BasedOn
                If _innerRow IsNot Nothing Then Return _innerRow.ParentRow
                Return Nothing
            End Get
        End Property

#End Region

#Region "Public ReadOnly Property ParentRowView As ModelRowView"

        Public ReadOnly Property ParentRowView As ModelRowView
            Get
                Return TryCast(_parent, ModelRowView)
            End Get
        End Property

#End Region

#Region "Public ReadOnly Property ParentRowViewProxy As ModelRowView"

        ''' <summary>
        ''' Prefers the parent row view given at construction. Otherwise it looks the parent row up
        ''' in its table's DefaultView, which may also give Nothing when the row is not shown there.
        ''' </summary>
        Public ReadOnly Property ParentRowViewProxy As ModelRowView
            Get
                Dim parentRowView As ModelRowView = TryCast(_parent, ModelRowView)
                If parentRowView Is Nothing Then
                    Dim parentRow As ModelRow = ParentRow
                    If parentRow IsNot Nothing Then
                        Dim parentTable As ModelTable = parentRow.Table
                        If parentTable IsNot Nothing Then
                            ' The lookup uses the table's default view, so the result may come
                            ' from a different ModelView than this row's own.
                            Return parentTable.DefaultView.Rows.Find(parentRow)
                        End If
                    End If
                    Return Nothing
                End If
                Return parentRowView
            End Get
        End Property

#End Region

#Region "Public ReadOnly Property Row As ModelRow"

        Public ReadOnly Property Row As ModelRow
            Get
                Return _innerRow
            End Get
        End Property

#End Region

#Region "Public ReadOnly Property View As ModelView"

        Public ReadOnly Property View As ModelView
            Get
                ' CType throws an InvalidCastException when Container is set but is not a
                ' ModelView; a Nothing container gives Nothing.
                Return CType(Container, ModelView)
            End Get
        End Property

#End Region

#Region "ModelRowBase.IObserver Member"

        ''' <summary>
        ''' wird aufgerufen, wenn ein <see cref="ModelRow"/> disposed wurde
        ''' </summary>
        Private Sub OnRowDisposed(sender As ModelRowBase) Implements ModelRowBase.IObserver.OnRowDisposed
            ' Disposing the inner row disposes the view, which also unregisters it as an observer
            ' through Dispose.
            Dispose()
        End Sub

#End Region

#Region "ModelRow.IObserver Member"

        ''' <summary>
        ''' wird aufgerufen, wenn sich <see cref="ModelRow.RowConstraints"/> geändert haben
        ''' </summary>
        Private Sub OnRowConstraintsChanged(sender As ModelRow, e As PropertyChangedEventArgs(Of PatConstants.enumConstraints)) Implements ModelRow.IObserver.OnRowConstraintsChanged
            OnPropertyChanged(e.Copy(sender))
        End Sub

        ''' <summary>
        ''' wird aufgerufen, wenn sich <see cref="ModelRow.RowError"/> geändert hat
        ''' </summary>
        Private Sub OnRowErrorChanged(sender As ModelRow, e As PropertyChangedEventArgs(Of String)) Implements ModelRow.IObserver.OnRowErrorChanged
            OnPropertyChanged(e.Copy(sender))
        End Sub

        ''' <summary>
        ''' wird aufgerufen, wenn sich <see cref="ModelRow.State"/> geändert hat
        ''' </summary>
        Private Sub OnInnerRowStateChanged(sender As ModelRowBase, e As PropertyChangedEventArgs(Of DataRowState)) Implements ModelRowBase.IObserver.OnRowStateChanged
            ' In temporary mode the inner row's state changes are ignored entirely, so the view's
            ' own state can drift until ProvideTemporaryRowState is set again.
            If Not _allowTemporaryRowState Then
                _rowState = e.NewValue
                OnRowStateChanged(DirectCast(e.Copy(sender), PropertyChangedEventArgs(Of DataRowState)))
            End If
        End Sub

#End Region

    End Class

End Namespace
