' Presents a ModelTable (the logical parent) as a view of ModelRowView wrappers, whose rows come
' from an index of that table chosen by row state and an optional row filter expression. The
' constructor and InitClass start a loading cycle. PendingLoadableCollection waits until the
' parent table and any extra loadables report Loaded. FinalizeUpdateIsLoaded then binds the rows,
' raises Loaded and completes default detail view creation, which
' PendingDefaultDetailViewCreatedViewCollection tracks across child views. An Invalidated event
' from the parent, received through a weak handler, resets both states and runs the cycle again.
' Row edits keep each view row and its inner table row in step, and the ToDataSet members export
' the view and its nested children into a DataSet.
Imports System.ComponentModel
Imports System.Threading
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Expressions
Imports ObroFen.Data.Indices
Imports ObroFen.Common
Imports ObroFen.ComponentModel
Imports ObroFen.Common.DeadLockSniffer2
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Common.ETWLogging
Imports ObroFen.Threading
Imports ObroFen.Common.Enums
Imports System.Runtime.CompilerServices

Namespace Data
  ' hier muss beim en- und decapsulaten sehr vorsichtig umgegangen werden.
  ' bei einer VS muss eine Row immer mit der richtigen row verbunden sein
  Partial Public Class ModelView
    Inherits ModelRowContainer
    Implements ICustomTypeDescriptor

    ''' <summary>
    ''' The wrapped table. BasedOn, Table, Rank, constraints, new rows and the parent-side order of
    ''' rows all go through it, and several members treat Nothing specially, for example DropRow
    ''' returns False and CreateChildView returns Nothing.
    ''' </summary>
    Protected _logicalParent As ModelTable
    ''' <summary>
    ''' Read-only relation that SelfRelationModelRowViewCollection compares with the table's
    ''' nested-in relation to decide whether child rows must follow a moved parent.
    ''' </summary>
    Private ReadOnly _relation As ModelRelation
    ''' <summary>
    ''' Row states shown by this view. It selects which IndexContainer index supplies rows for the
    ''' filter and for the unique-key checks in DuplicateRow, and DuplicateRow refuses to work
    ''' unless it is CurrentRows.
    ''' </summary>
    Private _rowStateFilter As DataViewRowState
    ''' <summary>
    ''' Objects on which this view took a reference, currently the table's "this" expression.
    ''' Dispose calls ReleaseRef on each of them once and then clears the list, so no reference is
    ''' released twice.
    ''' </summary>
    Private ReadOnly _pendingReleaseRefs As New List(Of IUnknown)()
    ' eine Cache-Reference auf die "ThisExpression" des logicalParent
    ' um diese vor dem release zu schützen

    Protected _itemsSource As ModelRowCollection
    '   hier wird die ItemsSource bestimmt
    '   alle things die hier tätig werden arbeiten niemals
    '   direkt auf der Collection.
    Private _rowFilterExpression As RowFilterExpression
    '    ist ein Expression, das die FilterExpression
    '    für die RowFilter_property beinhaltet
    Private _defaultDetailViewsCreatedState As enumTriState = enumTriState.undefined
    ''' <summary>
    ''' Raised by OnDefaultDetailViewsCreated once the state is True. Parent views subscribe to it
    ''' through PendingDefaultDetailViewCreatedViewCollection so that they can complete their own
    ''' state.
    ''' </summary>
    Public Event DefaultDetailViewsCreated As EventHandler
    ''' <summary>
    ''' Detail views this view is still waiting for. It is read and replaced only under SyncLock
    ''' _rows, and Nothing means no wait is registered.
    ''' </summary>
    Private _pendingDefaultDetailViewCreatedViews As PendingDefaultDetailViewCreatedViewCollection
    ''' <summary>
    ''' Holds the detail views whose default detail views are not yet created, with one shared
    ''' handler subscribed to each of them so the owner re-checks its state whenever one completes.
    ''' A new instance first releases the instance it replaces and takes over its delegate, so the
    ''' same delegate object is used for every AddHandler and RemoveHandler and the old
    ''' subscriptions are gone before new ones are made.
    ''' </summary>
    Private Class PendingDefaultDetailViewCreatedViewCollection
      Private _detailViews As XArray(Of ModelView)
      Private ReadOnly _handler As EventHandler
      ''' <summary>
      ''' The first collection binds the handler to the owner's _view_DefaultDetailViewsCreated.
      ''' Later collections get the delegate back from Release of the previous one, which also
      ''' unsubscribes everything it held.
      ''' </summary>
      Public Sub New(view As ModelView)
        Dim pendingDefaultDetailViewCreatedViews As PendingDefaultDetailViewCreatedViewCollection = view._pendingDefaultDetailViewCreatedViews
        If pendingDefaultDetailViewCreatedViews Is Nothing Then
          _handler = AddressOf view._view_DefaultDetailViewsCreated
        Else
          SyncLock view._rows
            _handler = pendingDefaultDetailViewCreatedViews.Release()
          End SyncLock
        End If
      End Sub
      ''' <summary>
      ''' Visits every row of the owner and every relation name, and registers each existing detail
      ''' view that is not yet complete. Example: 3 rows and 2 names check up to 6 detail views, and
      ''' views already at True are skipped.
      ''' </summary>
      Public Sub New(view As ModelView, relationNames() As String)
        Me.New(view)
        For Each row As ModelRowBase In view._rows
          For i As Integer = 0 To relationNames.Length - 1
            Dim detailView As ModelView = row.DetailViews(relationNames(i))
            If Not detailView Is Nothing AndAlso detailView._defaultDetailViewsCreatedState <> enumTriState.True Then
              Me.Add(detailView)
            End If
          Next
        Next
      End Sub
      ''' <summary>
      ''' Subscribes before storing the view, so that Release and WaitAll can later detach exactly
      ''' the handler that was attached.
      ''' </summary>
      Private Sub Add(detailView As ModelView)
        If Not detailView Is Nothing AndAlso detailView._defaultDetailViewsCreatedState <> enumTriState.True Then
          AddHandler detailView.DefaultDetailViewsCreated, _handler
          _detailViews.Add(detailView)
        End If
      End Sub
      ''' <summary>
      ''' Unsubscribes from each stored view and also aborts that view's own wait, so the views it
      ''' waited for are marked complete as well. It then empties and shrinks the array and returns
      ''' the delegate for reuse by a successor collection.
      ''' </summary>
      Public Function Release() As EventHandler
        For i As Integer = 0 To _detailViews.Count - 1
          RemoveHandler _detailViews.Items(i).DefaultDetailViewsCreated, _handler
          _detailViews.Items(i).AbortWaitForDetailViewsCreated()
        Next
        _detailViews.Count = 0
        _detailViews.RedimPreserve()
        Return _handler
      End Function
      ''' <summary>
      ''' Scans from the end and removes finished views. At the first unfinished one it truncates
      ''' Count to i + 1 and returns False, so the next call checks only that remaining prefix.
      ''' Example: states [F, T, F, T] remove index 3, stop at index 2 with Count 3, and return
      ''' False. It returns True when all views are done, and ifEmptyResult when nothing was
      ''' registered.
      ''' </summary>
      Public Function WaitAll(ifEmptyResult As Boolean) As Boolean
        If _detailViews.Count <> 0 Then
          For i As Integer = _detailViews.Count - 1 To 0 Step -1
            If _detailViews.Items(i)._defaultDetailViewsCreatedState = enumTriState.True Then
              RemoveHandler _detailViews.Items(i).DefaultDetailViewsCreated, _handler
              _detailViews.Items(i) = Nothing
            Else
              _detailViews.Count = i + 1
              Return False
            End If
          Next
          _detailViews.Count = 0
          Return True
        Else
          Return ifEmptyResult
        End If
      End Function
    End Class
    '     speichert die detail-views die gerade loaden bzw.
    '     vollständig geloadet sind
    Private _detailViewSettings As DetailViewSettings = Nothing
    ''' <summary>
    ''' Column filters keyed by their Column. InitInnerRow writes each filter's value into a new or
    ''' adopted inner row so that the row matches this view's conditions.
    ''' </summary>
    Protected ReadOnly _innerRowAssigns As PeerToPeerDictionary(Of ModelColumn, ModelColumnFilter).PeerToPeerMappedList =
                          New PeerToPeerDictionary(Of ModelColumn, ModelColumnFilter).PeerToPeerMappedList(Function(filter) filter.Column)
    ''' <summary>
    ''' Holds the weak handler for the parent's Invalidated event. AddWeakEventHandler and
    ''' RemoveWeakEventHandler both ask it for the handler of a _table_Invalidated delegate, so both
    ''' work on the same registration.
    ''' </summary>
    Private ReadOnly _wehf As New WeakEventHandlerFactory

    ''' <summary>
    ''' Loadables still awaited before the view counts as loaded, guarded by _loadedSyncObject. It
    ''' is set to Nothing when loading finishes or on Dispose, which turns AddLoadedHandler into a
    ''' no-op.
    ''' </summary>
    Private _pendingLoadables As PendingLoadableCollection

    ''' <summary>
    ''' Works like the detail-view collection above, but for ILoadable sources. The shared handler
    ''' passes from each instance to the one that replaces it.
    ''' </summary>
    Private Class PendingLoadableCollection
      Private _loadables As XArray(Of ILoadable)
      Private ReadOnly _handler As EventHandler
      ''' <summary>
      ''' The previous collection is released under _loadedSyncObject, so a Loaded event cannot run
      ''' WaitAll on it while its subscriptions are being removed.
      ''' </summary>
      Public Sub New(view As ModelView)
        If view._pendingLoadables Is Nothing Then
          _handler = AddressOf view._loadable_InternalLoaded
        Else
          SyncLock view._loadedSyncObject
            _handler = view._pendingLoadables.Release()
          End SyncLock
        End If
      End Sub
      ''' <summary>
      ''' Only sources that are not yet loaded are subscribed and stored, so WaitAll never waits on
      ''' a source that has already finished.
      ''' </summary>
      Public Sub Add(loadable As ILoadable)
        If Not loadable.IsLoaded = enumTriState.True Then
          AddHandler loadable.Loaded, _handler
          _loadables.Add(loadable)
        End If
      End Sub
      ''' <summary>
      ''' Called by a new collection of this class on the one it replaces, and by Dispose.
      ''' </summary>
      Public Function Release() As EventHandler
        For i As Integer = 0 To _loadables.Count - 1
          RemoveHandler _loadables.Items(i).Loaded, _handler
        Next
        _loadables.Count = 0
        _loadables.RedimPreserve()
        Return _handler
      End Function
      ''' <summary>
      ''' Same scan as the detail-view WaitAll: finished loadables are unsubscribed from the end,
      ''' the scan stops at the first unfinished one, and ifEmptyResult is returned when nothing was
      ''' registered.
      ''' </summary>
      Public Function WaitAll(ifEmptyResult As Boolean) As Boolean
        If _loadables.Count <> 0 Then
          For i As Integer = _loadables.Count - 1 To 0 Step -1
            If _loadables.Items(i).IsLoaded = enumTriState.True Then
              RemoveHandler _loadables.Items(i).Loaded, _handler
              _loadables.Items(i) = Nothing
            Else
              _loadables.Count = i + 1
              Return False
            End If
          Next
          _loadables.Count = 0
          Return True
        Else
          Return ifEmptyResult
        End If
      End Function
    End Class

    ''' <summary>
    ''' Registering after loading has completed or after Dispose has no effect, because
    ''' _pendingLoadables is Nothing then.
    ''' </summary>
    Protected Overridable Sub AddLoadedHandler(loadable As ILoadable)
      SyncLock _loadedSyncObject
        If _pendingLoadables Is Nothing Then Return
        _pendingLoadables.Add(loadable)
      End SyncLock
    End Sub

    ''' <summary>
    ''' Shared variant that lets code holding any ModelView register a loadable on that instance,
    ''' under that instance's lock.
    ''' </summary>
    Protected Shared Sub AddLoadedHandler(instance As ModelView, loadable As ILoadable)
      SyncLock instance._loadedSyncObject
        If instance._pendingLoadables Is Nothing Then Return
        instance._pendingLoadables.Add(loadable)
      End SyncLock
    End Sub

    ''' <summary>
    ''' Called by InitClass after the parent table is registered and before the first
    ''' UpdateIsLoaded. Overrides can add further sources with AddLoadedHandler here, before the
    ''' wait is first evaluated.
    ''' </summary>
    Protected Overridable Sub AddCustomLoadedHandler()
    End Sub

    ''' <summary>
    ''' Runs for every Loaded event of a pending source. It passes False, so it acts only while
    ''' _isLoaded is still False.
    ''' </summary>
    Private Sub _loadable_InternalLoaded(sender As Object, e As EventArgs)
      UpdateIsLoaded(False)
    End Sub

    ''' <summary>
    ''' With createRows True (from InitClass or after invalidation) the check always runs, and an
    ''' empty pending collection counts as done. With False it runs only while loading is in
    ''' progress. Once every source is loaded, it clears _pendingLoadables and finalizes. Each
    ''' Return inside the SyncLock leaves the lock.
    ''' </summary>
    Private Sub UpdateIsLoaded(createRows As Boolean)
      If createRows OrElse _isLoaded = enumTriState.False Then
        SyncLock _loadedSyncObject
          _isLoaded = enumTriState.False
          If _pendingLoadables Is Nothing Then Return
          If Not _pendingLoadables.WaitAll(createRows) Then Return
          _pendingLoadables = Nothing
        End SyncLock
        ' Finalization runs on the calling thread when the thread is not MTA, when the main view's
        ' detail views are already done, when the source has no rows, or when TryExecuteParallel
        ' declines. OrElse makes the parallel attempt only if none of the other conditions hold.
        Dim main As ModelView = MainView
        If ApartmentState <> ApartmentState.MTA _
                OrElse main._defaultDetailViewsCreatedState = enumTriState.True _
                OrElse _itemsSource.Count = 0 _
                OrElse Not Parallel.TryExecuteParallel(main.Table, AddressOf FinalizeUpdateIsLoaded) Then
          FinalizeUpdateIsLoaded()
        End If
      End If
    End Sub
    ''' <summary>
    ''' The check-and-set under the lock lets only the first caller flip _isLoaded from False to
    ''' True, whether it runs directly or in parallel. Any later caller returns.
    ''' </summary>
    Private Sub FinalizeUpdateIsLoaded()
      SyncLock _loadedSyncObject
        If _pendingLoadables Is Nothing AndAlso _isLoaded = enumTriState.False Then
          _isLoaded = enumTriState.True
        Else
          Return
        End If
      End SyncLock
      ' Without an optimized filter the rows bind to _itemsSource. With a filter they keep the
      ' filtered index source that SetRowFilter already set.
      Rows.ItemsSource(Nothing) = If(String.IsNullOrEmpty(RowFilter(enumRowFilterVersion.optimized)), _itemsSource, Rows.ItemsSource)

      Purge()

      OnLoaded(Me, EventArgs.Empty, New PropertyChangedEventArgs(Of enumTriState)("IsLoaded", enumTriState.False, enumTriState.True))
      ' Views that are not GUI-compatible mark detail-view creation complete directly, without
      ' raising DefaultDetailViewsCreated.
      If IsGUICompatible Then
        CreateDefaultDetailViews()
      Else
        _defaultDetailViewsCreatedState = enumTriState.True
      End If
    End Sub

    ''' <summary>
    ''' Intercepts the load thread's state before the base class stores it.
    ''' </summary>
    Protected Default Overrides WriteOnly Property LoadThreadState(ds As Object) As System.Threading.ThreadState
      Set(value As System.Threading.ThreadState)
        ' Only an abort before the views are created releases the pending wait and marks the state
        ' True without the event. Any other state is passed on unchanged.
        If _defaultDetailViewsCreatedState <> enumTriState.True AndAlso (value And ThreadState.Aborted) = ThreadState.Aborted Then
          ' there is a chance that the load-thread will be aborted while running here
          ' so, in order to circumvent Abort-Exceptions, we only try to abort the current thread if the views creation
          ' had not started yet
          AbortWaitForDetailViewsCreated()
          ' Any other flags in the incoming value are dropped, and the base receives exactly
          ' Stopped combined with Aborted.
          value = ThreadState.Stopped Or ThreadState.Aborted
        End If
        MyBase.LoadThreadState(ds) = value
      End Set
    End Property
    ''' <summary>
    ''' An empty array returns at once and leaves any earlier pending collection in place. Otherwise
    ''' the new collection replaces the earlier one and inherits its delegate.
    ''' </summary>
    Protected Sub AddDefaultDetailViewsCreatedHandler(relationNames() As String)
      If relationNames.Length = 0 Then Return
      SyncLock _rows
        _pendingDefaultDetailViewCreatedViews = New PendingDefaultDetailViewCreatedViewCollection(Me, relationNames)
      End SyncLock
    End Sub

    Public ReadOnly Property DefaultDetailViewsCreatedState As enumTriState
      Get
        Return _defaultDetailViewsCreatedState
      End Get
    End Property

    ''' <summary>
    ''' Releases the pending wait, which in turn aborts the waits of the detail views it held, and
    ''' sets the state to True without raising the event. Dispose and an aborted load thread use it.
    ''' </summary>
    Protected Sub AbortWaitForDetailViewsCreated()
      SyncLock _rows
        If Not _pendingDefaultDetailViewCreatedViews Is Nothing Then
          _pendingDefaultDetailViewCreatedViews.Release()
          _pendingDefaultDetailViewCreatedViews = Nothing
        End If
        _defaultDetailViewsCreatedState = enumTriState.True
      End SyncLock
    End Sub

    ''' <summary>
    ''' The base version registers nothing itself. It completes with allowRaiseEvent True, so the
    ''' event fires at once when nothing is pending.
    ''' </summary>
    Public Overridable Sub CreateDefaultDetailViews()
      UpdateDefaultDetailViewsCreatedState(True)
    End Sub

    ''' <summary>
    ''' False here, so FinalizeUpdateIsLoaded skips CreateDefaultDetailViews unless a derived class
    ''' overrides this property.
    ''' </summary>
    Public Overridable ReadOnly Property IsGUICompatible As Boolean
      Get
        Return False
      End Get
    End Property

    ''' <summary>
    ''' The state is set before the event is raised, so a parent's WaitAll run from the handler
    ''' already sees True.
    ''' </summary>
    Protected Overridable Sub OnDefaultDetailViewsCreated()
      _defaultDetailViewsCreatedState = enumTriState.True
      RaiseEvent DefaultDetailViewsCreated(Me, CommonFunctions.DefaultEventArgs)
    End Sub

    ''' <summary>
    ''' Called when one watched detail view completes. It passes False, so it acts only while this
    ''' view's state is False.
    ''' </summary>
    Private Sub _view_DefaultDetailViewsCreated(sender As Object, e As EventArgs)
      UpdateDefaultDetailViewsCreatedState(False)
    End Sub

    ''' <summary>
    ''' WaitAll receives allowRaiseEvent as its empty result, so with nothing registered only the
    ''' explicit call raises the event. The event is raised outside the lock. Example: with two
    ''' pending views, the first completion makes WaitAll return False and nothing is raised; the
    ''' second returns True and the event fires.
    ''' </summary>
    Protected Sub UpdateDefaultDetailViewsCreatedState(allowRaiseEvent As Boolean)
      If allowRaiseEvent OrElse _defaultDetailViewsCreatedState = enumTriState.False Then
        SyncLock _rows
          If Not _pendingDefaultDetailViewCreatedViews Is Nothing Then
            _defaultDetailViewsCreatedState = enumTriState.False
            allowRaiseEvent = _pendingDefaultDetailViewCreatedViews.WaitAll(allowRaiseEvent)
          End If
        End SyncLock
        If allowRaiseEvent Then OnDefaultDetailViewsCreated()
      End If
    End Sub

    ''' <summary>
    ''' Subscribes through a weak wrapper so the parent table's event does not keep this view alive.
    ''' The removal action captures the local logicalParent, so removal targets the same table that
    ''' was subscribed.
    ''' </summary>
    Private Sub AddWeakEventHandler()
      Dim logicalParent As ModelTable = _logicalParent
      If logicalParent Is Nothing Then Return
      Dim weakEventHandler As WeakEventHandlerFactory.IWeakEventHandler(Of EventArgs) = _wehf.GetWeakEventHandler(New EventHandler(AddressOf _table_Invalidated))
      AddHandler logicalParent.Invalidated, AddressOf weakEventHandler.HandleEvent
      weakEventHandler.AddRemoveHandlerAction(Sub(instance) RemoveHandler logicalParent.Invalidated, AddressOf instance.HandleEvent)
      weakEventHandler = Nothing
    End Sub

    ''' <summary>
    ''' Requests the handler for an equal _table_Invalidated delegate from the same factory and
    ''' removes its subscription.
    ''' </summary>
    Private Sub RemoveWeakEventHandler()
      CType(_wehf.GetWeakEventHandler(New EventHandler(AddressOf _table_Invalidated)), WeakEventHandlerFactory.IWeakEventHandler).RemoveHandler(True)
    End Sub

    ''' <summary>
    ''' Returns at once when the rows are already invalidated, so repeated invalidations before a
    ''' reload do not restart it. Otherwise it resets both states to undefined and raises Loading
    ''' from the old value to undefined. It then restarts loading the way InitClass does: a new
    ''' pending collection takes over the handler, the parent is registered, and
    ''' UpdateIsLoaded(True) runs. AddCustomLoadedHandler is not called again here.
    ''' </summary>
    Protected Overridable Sub _table_Invalidated(sender As Object, e As EventArgs)
      If Rows.Invalidated Then Return
      Dim newEventArgs As New PropertyChangedEventArgs(Of enumTriState)("IsLoaded",
                                                                         _isLoaded,
                                                                         enumTriState.undefined)
      _defaultDetailViewsCreatedState = enumTriState.undefined
      _isLoaded = enumTriState.undefined
      OnLoading(newEventArgs)
      Rows.Invalidate()
      _pendingLoadables = New PendingLoadableCollection(Me)
      AddLoadedHandler(CType(_logicalParent, ILoadable))
      ' _isLoaded is undefined at this point, so only createRows True lets UpdateIsLoaded proceed.
      UpdateIsLoaded(True)
    End Sub

    ''' <summary>
    ''' storeIt is True when the inner row is not yet in the logical parent, and then the inner row
    ''' is also added to the parent. A row that belongs to this view is added as it is. A foreign
    ''' row is first initialised by InitInnerRow; if this view already wraps its inner row, that
    ''' wrapper moves to the end, otherwise a new wrapper is added. ProvideTemporaryRowState is True
    ''' while adding and is reset in Finally.
    ''' </summary>
    Public Overrides Function AddRow(row As ModelRowBase) As Integer
      Dim innerRow As ModelRow = row.BasedOn
      Dim storeIt As Boolean
      If _logicalParent Is Nothing OrElse _logicalParent._rows.Contains(innerRow) Then
        storeIt = False
      Else
        storeIt = True
      End If
      Try
        If row.Container Is Me Then
          CType(row, ModelRowView).ProvideTemporaryRowState = True
          AddRow = MyBase.AddRow(row)
          If AddRow <> -1 Then PreserveRow(row)
          If storeIt Then
            ' in case all rows visible in modelView was successfully added
            _logicalParent.AddRow(innerRow)
          End If
        Else
          innerRow = CType(InitInnerRow(innerRow), ModelRow)
          ' When storeIt is True the inner row is not in the parent, so this view cannot wrap it
          ' yet and the lookup is skipped.
          row = If(storeIt, Nothing, _rows.TryCast(Of ModelRowView)(innerRow))
          If row Is Nothing Then
            row = NewRow(innerRow)
            CType(row, ModelRowView).ProvideTemporaryRowState = True
            AddRow = MyBase.AddRow(row)
            If AddRow <> -1 Then PreserveRow(row)
            If storeIt Then
              ' in case all rows visible in modelView was successfully added
              _logicalParent.AddRow(innerRow)
            End If
          Else
            ' An existing wrapper is moved to the last position, and that last index becomes the
            ' result.
            MoveRow(row, _rows.Count - 1)
            AddRow = _rows.Count - 1
          End If
        End If
      Finally
        CType(row, ModelRowView).ProvideTemporaryRowState = False
      End Try
    End Function

    ''' <summary>
    '''   gibt die Möglichkeit eine ModelView so weise zu
    '''   initalisieren, das bei MovePrevious auf den letzten Wert
    '''   Geklickt wird, so das man ohne neue View zu erzeugen
    '''   NewRow einfügen kann
    '''   </summary>
    Public Property AllowIdxSynchronization As Boolean
      Get
        ' False when no items source is set. The setter does nothing in that case.
        Return (Not _itemsSource Is Nothing AndAlso _itemsSource.AllowIdxSynchronization)
      End Get
      Set(value As Boolean)
        If Not _itemsSource Is Nothing Then
          _itemsSource.AllowIdxSynchronization = value
        End If
      End Set
    End Property

    ''' <summary>
    ''' "IDX", compared case-insensitively, means the unsorted order, so the sort is removed. The
    ''' name is looked up first in this view's columns and then in the parent's. An unknown name
    ''' also removes the sort.
    ''' </summary>
    Public Sub ApplySort(columnName As String, direction As ListSortDirection)
      If [String].Compare(columnName, "IDX", True) = 0 Then
        Rows.RemoveSort()
      Else
        Dim column As ModelColumn = Columns(columnName)
        If column Is Nothing Then
          column = _logicalParent.Columns(columnName)
        End If
        If column Is Nothing Then
          Rows.RemoveSort()
        Else
          Rows.ApplySort(column.ToPropertyDescriptor(), direction)
        End If
      End If
    End Sub

    Public ReadOnly Property Document As Specialized.ModelDocument
        Get
            Return DataEnvironment?.Document
        End Get
    End Property

    Public Overrides Function BasedOn() As ModelTable
      Return _logicalParent
    End Function
    Private Function CanDuplicateRow(row As ModelRowBase) As Boolean
      Return _logicalParent IsNot Nothing AndAlso _
                     row IsNot Nothing AndAlso _
                     CanDuplicateRows(_logicalParent, row.BasedOn.Table)
    End Function
    ''' <summary>
    ''' Two tables count as compatible when they are the same instance, or when they have equal
    ''' column counts and each column position has the same PropertyType and a name equal ignoring
    ''' case. Example: (Id Integer, Name String) and (ID Integer, name String) match, but the same
    ''' columns in swapped order do not.
    ''' </summary>
    Private Function CanDuplicateRows(mt0 As ModelTable, mt1 As ModelTable) As Boolean
      If mt0 Is mt1 Then Return True
      If mt0.Columns.Count = mt1.Columns.Count Then
        For idx As Integer = 0 To mt0.Columns.Count - 1
          Dim c0 As ModelColumn = mt0.Columns(idx)
          Dim c1 As ModelColumn = mt1.Columns(idx)
          If Not c0.PropertyType Is c1.PropertyType OrElse Not [String].Equals(c0.Name, c1.Name, StringComparison.InvariantCultureIgnoreCase) Then Return False
        Next
        Return True
      End If
      Return False
    End Function

    ''' <summary>
    ''' The inner rows are collected into an array first, because RemoveRow changes Rows while the
    ''' query would still be enumerating it. Missing and detached inner rows are skipped, then the
    ''' base class clears the view.
    ''' </summary>
    Public Overrides Sub ClearRows()
      Dim mt As ModelTable = BasedOn()
      ' das remove sollte automatisch durch RefreshViews ausgelöst werden.
      ' hier wird aber duch das cascade mehrfach refreshed, anstatt nur einmal
      ' weil im cascade ein testweises remove einer row erfolgt.
      For Each row As ModelRow In Rows.Select(Function(rowView) CType(rowView, ModelRowView)).
                                  Select(Function(rowView) New With {.rowView = rowView, .row = rowView.BasedOn()}).
                                  Where(Function(e) Not e.row Is Nothing AndAlso e.row.State <> DataRowState.Detached).
                                  Select(Function(e) e.row).
                                  ToArray
        mt.RemoveRow(row)
      Next
      MyBase.ClearRows()
    End Sub
    ''' <summary>
    ''' Delegates to the logical parent, and returns Nothing when there is none.
    ''' </summary>
    Public NotOverridable Overrides Function CreateChildView(relationName As String, Optional parentRow As ModelRowBase = Nothing) As ModelView
      Return If(_logicalParent Is Nothing, Nothing,
                _logicalParent.CreateChildView(relationName, parentRow))
    End Function
    Protected Overrides Function CreateRowCollection() As ModelRowCollection
      Return New ModelRowViewCollection(Me)
    End Function

    ''' <summary>
    ''' Clamps rowIndex to 0..Count, or to 0..Count-1 when the row is already placed in this view,
    ''' because a move cannot go past the last row. Example: with 5 rows, an own row and rowIndex 9
    ''' give 4, and a foreign row gives 5. The method refuses inner rows whose container is not the
    ''' logical parent. The result is whether the inner row is now in the view.
    ''' </summary>
    Public Overridable Function DropRow(row As ModelRowBase, rowIndex As Integer, Optional enforceInsertBefore As Boolean = False) As Boolean
      Dim innerRow As ModelRow = row.BasedOn
      Dim addToInnerView As Boolean = _logicalParent IsNot Nothing AndAlso
                                             Not _logicalParent._rows.Contains(innerRow)
      rowIndex = Math.Max(0, Math.Min(rowIndex, If(row.Container Is Me AndAlso row.RowIndex <> -1, _rows.Count - 1, _rows.Count)))
      If _logicalParent Is Nothing OrElse Not innerRow.Container Is _logicalParent Then Return False
      If row.Container IsNot Me Then
        innerRow = CType(InitInnerRow(innerRow), ModelRow)
        row = If(addToInnerView, Nothing, _rows.TryCast(Of ModelRowView)(innerRow))
        If row Is Nothing Then
          row = NewRow(innerRow)
          InsertRow(row, rowIndex)
        Else
          MoveRow(row, rowIndex)
        End If
      ElseIf Not _rows.Contains(row) Then
        InsertRow(row, rowIndex)
      Else
        ' When enforceInsertBefore is set and the row moves down, the target is reduced by one so
        ' the row ends up before the row currently at rowIndex. Example: a row at 1 with rowIndex
        ' 4 moves to 3.
        MoveRow(row, rowIndex - If(enforceInsertBefore AndAlso row.RowIndex < rowIndex, 1, 0))
      End If
      Return _rows.Contains(innerRow)
    End Function

    Public Function DuplicateRow(row As ModelRowBase,
                      rowIndex As Integer) As ModelRowView
      Return DuplicateRow(row, rowIndex, True, False)
    End Function

    Public Function DuplicateRow(row As ModelRowBase,
                      rowIndex As Integer,
                      Optional deepCopy As Boolean = True) As ModelRowView
      Return DuplicateRow(row, rowIndex, deepCopy, False)
    End Function

    Public Function DuplicateRow(row As ModelRowBase,
                      rowIndex As Integer,
                      Optional deepCopy As Boolean = True,
                      Optional enforceNewKeyContents As Boolean = False) As ModelRowView

      ' Only views showing CurrentRows duplicate, and only from rows whose table has columns
      ' compatible with the logical parent. Otherwise the method returns Nothing.
      If RowStateFilter <> DataViewRowState.CurrentRows OrElse
                  Not CanDuplicateRow(row) Then Return Nothing
      Return DuplicateRow(row.BasedOn, Nothing, rowIndex, deepCopy, enforceNewKeyContents)
    End Function

    ''' <summary>
    ''' Copies the values of sourceRow into innerRow, or into a new parent row when innerRow is
    ''' Nothing. It gives the key columns values that are not yet used, drops the result into the
    ''' view, and with deepCopy does the same recursively for the children of each nested or self
    ''' relation.
    ''' </summary>
    Private Function DuplicateRow(sourceRow As ModelRow,
                      innerRow As ModelRow,
                      rowIndex As Integer,
                      deepCopy As Boolean,
                      enforceNewKeyContents As Boolean) As ModelRowView
      Dim mt As ModelTable = sourceRow.Table
      Dim nestedRelations As ModelRelation() = (From childRelation In Relations.ChildRelations(_logicalParent)
                                               Where childRelation.Nested OrElse childRelation.ChildTable Is _logicalParent
                                               Select childRelation).ToArray
      ' relation enthält alle nested oder selfRelations, die child
      ' der ModelView sind
      Dim innerRows As HashSet(Of ModelColumn) =
                   New HashSet(Of ModelColumn)
      ' speichert in hashtable alle column, die innerhalb einer neu entstehenden row
      ' ungleich null gesetzt werden müssen, da sie beim kopieren einen wert ungleich
      ' null erhalten
      Dim resultRow As ModelRowView
      If innerRow Is Nothing Then innerRow = CType(_logicalParent.NewRow, ModelRow)
      ' Besides the child-relation parent columns, the primary key column also gets a fresh unused
      ' value.
      If _logicalParent.Columns.PKeyColumn IsNot Nothing Then innerRows.Add(_logicalParent.Columns.PKeyColumn)
      For Each nestedRelation As ModelRelation In nestedRelations
        ' hier werden deep die keycontents der selfTable auf null gesetzt,
        ' wenn eine selfRelation
        innerRows.Add(nestedRelation.ParentColumn)
      Next
      ' The positional copy relies on the column compatibility checked by CanDuplicateRows.
      innerRow.ItemArray = sourceRow.ItemArray
      For Each c As ModelColumn In innerRows
        ' enforceNewKeyContents discards the copied key, so a new one is always generated.
        ' Otherwise the copied value is kept when the unique index for this column and row state
        ' has no row with it.
        Dim contents As Object = If(enforceNewKeyContents, Nothing, innerRow.Item(c))
        Dim index As UniqueIndex = IndexContainer.GetUniqueIndex(_rowStateFilter, c)
        Try
          ' Regenerates the value until the index lookup misses: a Guid "N" string for String, a
          ' random Integer or a random Double. Other types jump to the next column without
          ' assigning, keeping the copied value, and any exception in the Try leaves the column as
          ' copied.
          While contents Is Nothing OrElse Not index.Item(contents) Is Nothing
            ' solange bis ein noch nicht verwendeter key erzeugt wurde
            If c.PropertyType Is GetType(String) Then
              contents = Guid.NewGuid.ToString("N")
            ElseIf c.PropertyType Is GetType(Integer) Then
              contents = CommonFunctions.Random.Next
            ElseIf c.PropertyType Is GetType(Double) Then
              contents = CommonFunctions.Random.NextDouble
            Else
              Continue For
            End If
          End While
          innerRow.Item(c) = contents
        Catch
        End Try
      Next
      ' Applies the filter expression and the column filters, so the duplicate satisfies this
      ' view's conditions.
      InitInnerRow(innerRow)
      ' If the view already wraps the new inner row, for example through its items source, that
      ' wrapper is reused instead of creating a second one.
      resultRow = Rows.TryCast(Of ModelRowView)(innerRow)
      If resultRow Is Nothing Then
        ' the new row is not part of the current view.
        ' this means, already inserted rows are not replaced.
        rowIndex = Math.Max(0, Math.Min(rowIndex, _rows.Count))
        resultRow = CType(NewRow(innerRow), ModelRowView)
      Else
        ' the rowIndex in this case is limited to presently existing rows within the
        ' view, because we assume the duplicate row's indx is adjacent to that
        ' of the sourceRow's rowIndex
        rowIndex = Math.Max(0, Math.Min(rowIndex, _rows.Count - 1))
      End If
      ' in case of an unvalid parameter-combination "Drop" might fail.
      ' and if the "newRow" is the only reference the result is, that 
      ' the newRow gets released
      If Not DropRow(resultRow, rowIndex) Then
        Return Nothing
      Else
        ' Source children are read through a deep-copy child view of the source table, and
        ' destination children through a temporary view over the new row. They are paired by
        ' position: existing destination children are overwritten and any extra source children
        ' become new rows. Example: 3 source and 1 destination child give one overwrite and two
        ' new rows.
        If deepCopy Then
          For Each nestedRelation As ModelRelation In nestedRelations
            Dim childView As ModelView = Nothing
            Dim targetRelation As ModelRelation
            If mt Is _logicalParent Then
              targetRelation = nestedRelation
              ' da die parentTable == logicalParent ist, existiert hier bereits eine
              ' deep-copy der ParentView. Von dieser kann die Src Table abgeleitet
              ' werden
            Else
              ' When the source table differs, the matching relation is found by name on the
              ' source table. It is skipped when missing or when its child table is not
              ' compatible.
              targetRelation = mt.Relations.Relation(nestedRelation.Name)
              If targetRelation Is Nothing OrElse
                    CanDuplicateRows(nestedRelation.ChildTable,
                                     targetRelation.ChildTable) = False Then Continue For
            End If
            Try
              childView = targetRelation.ParentTable.CreateDeepCopyChildView(targetRelation, sourceRow)
              If Not childView Is Nothing Then
                ' Both child views are given AwaitLoaded with a one-second limit before their rows
                ' are read.
                AwaitLoaded(childView, TimeSpan.FromSeconds(1))
                Dim sourceChildRows() As ModelRow = childView.Rows.Select(Function(row) row.BasedOn).ToArray
                Dim c As Integer = sourceChildRows.Length
                If c > 0 Then
                  Using targetChildView = New ModelView("Destination",
                              innerRow, nestedRelation, False, DataViewRowState.CurrentRows)
                    AwaitLoaded(targetChildView, TimeSpan.FromSeconds(1))
                    Dim destinationChildRows() As ModelRow = targetChildView.Rows.Select(Function(row) row.BasedOn).ToArray
                    Dim connectPartnerCount As Integer = Math.Min(destinationChildRows.Length, c)
                    For i As Integer = 0 To connectPartnerCount - 1
                      targetChildView.DuplicateRow(sourceChildRows(i),
                            destinationChildRows(i), i, True, enforceNewKeyContents)
                    Next
                    For i As Integer = connectPartnerCount To c - 1
                      targetChildView.DuplicateRow(sourceChildRows(i), Nothing, i, True, enforceNewKeyContents)
                    Next
                  End Using
                End If
              End If
            Finally
              ' The source child view is disposed even if copying throws. The destination view is
              ' disposed by its Using block.
              If Not childView Is Nothing Then childView.Dispose()
            End Try
          Next
        End If
        Return resultRow
      End If

    End Function

    ''' <summary>
    ''' Returns pairs of row view and column from the table-level family observer. The callback
    ''' keeps only targets that are columns of a ModelView containing the row.
    ''' </summary>
    Public Shared Function GetFamilyObserver(row As ModelRow, column As ModelColumn) As IEnumerable(Of KeyValuePair(Of ModelRowView, ModelColumn))
      Return ModelTable.GetFamilyObserver(Of KeyValuePair(Of ModelRowView, ModelColumn))(row, column, AddressOf GetFamilyObserverTryCreateItem)
    End Function

    Private Shared Function GetFamilyObserverTryCreateItem(row As ModelRow, target As Object, ByRef item As KeyValuePair(Of ModelRowView, ModelColumn)) As Boolean
      If TypeOf target Is ModelColumn Then
        Dim container As ModelRowContainer = DirectCast(target, ModelColumn).Container
        If TypeOf container Is ModelView Then
          ' The row is found by its inner row in the view's collection, so a view that does not
          ' show this row yields no pair.
          Dim rowIndex As Integer = container._rows.IndexOf(row)
          If rowIndex >= 0 Then
            item = New KeyValuePair(Of ModelRowView, ModelColumn)(DirectCast(container._rows(rowIndex), ModelRowView), DirectCast(target, ModelColumn))
            Return True
          End If
        End If
      End If
      Return False
    End Function

    Friend ReadOnly Property ItemsSource As ModelRowCollection
      Get
        Return _itemsSource
      End Get
    End Property

    ''' <summary>
    ''' Does nothing when the source is unchanged. It reads the optimized filter before swapping,
    ''' then either binds the rows to the new source or rebuilds the filter. The rebuild passes
    ''' raiseRowFilterChanged False because the filter text stays the same.
    ''' </summary>
    Friend WriteOnly Property ItemsSource(pendingRefreshActions As Queue) As ModelRowCollection
      Set(value As ModelRowCollection)
        If value IsNot _itemsSource Then
          Dim currentRowFilter As String = Me.RowFilter(enumRowFilterVersion.optimized)
          _itemsSource = value
          If String.IsNullOrEmpty(currentRowFilter) Then
            SetRowsItemsSource(pendingRefreshActions, value)
          Else
            SetRowFilter(pendingRefreshActions, currentRowFilter, False)
          End If
        End If
      End Set
    End Property

    ''' <summary>
    ''' lockTaken makes the Finally exit the monitor and resume events only when the lock was
    ''' actually acquired, which also pairs ResumeEvents with the SuspendEvents that followed the
    ''' acquire.
    ''' </summary>
    Private Sub SetRowsItemsSource(pendingRefreshActions As Queue, source As ModelRowCollection)
      Dim lockTaken As Boolean = False
      Try
        Monitor.Enter(_rows, lockTaken)
        Rows.SuspendEvents()
        Rows.ItemsSource(pendingRefreshActions) = source
      Finally
        If lockTaken Then
          Monitor.Exit(_rows)
          Rows.ResumeEvents()
        End If
      End Try
    End Sub

    ''' <summary>
    ''' The filter expression initialises the row first, then each column filter assigns its value.
    ''' An exception from one filter is caught so the remaining filters still apply. The same row
    ''' object is returned.
    ''' </summary>
    Protected Overridable Function InitInnerRow(result As ModelRowBase) As ModelRowBase
      If _rowFilterExpression IsNot Nothing AndAlso result IsNot Nothing Then
        _rowFilterExpression.InitRow(DirectCast(result, ModelRow))
      End If
      For Each filter As ModelColumnFilter In _innerRowAssigns.Values
        Try
          filter.Column.InitRow(result, filter.GetValue.Invoke(result))
        Catch ex As Exception
        End Try
      Next
      Return result
    End Function

    ''' <summary>
    ''' Hook for new row views. The base version returns the view unchanged.
    ''' </summary>
    Protected Overridable Function InitRow(result As ModelRowView) As ModelRowView
      Return result
    End Function

    ''' <summary>
    ''' A foreign row is initialised and either moved, if this view already wraps its inner row, or
    ''' wrapped anew. insertAt is clamped to 0..Count. When the inner row must also enter the parent
    ''' but Rows does not allow moves, the row is appended with AddRow instead.
    ''' ProvideTemporaryRowState is reset in Finally on every path past the move.
    ''' </summary>
    Public Overrides Sub InsertRow(row As ModelRowBase, insertAt As Integer)
      Dim innerRow As ModelRow = row.BasedOn
      Dim addToInnerView As Boolean = _logicalParent IsNot Nothing AndAlso
                                             Not _logicalParent._rows.Contains(innerRow)
      If row.Container IsNot Me Then
        innerRow = CType(InitInnerRow(innerRow), ModelRow)
        row = If(addToInnerView, Nothing, _rows.TryCast(Of ModelRowView)(innerRow))
        If row Is Nothing Then
          row = NewRow(innerRow)
        Else
          MoveRow(row, insertAt)
          Return
        End If
      End If
      Try
        If insertAt < 0 Then
          insertAt = 0
        ElseIf insertAt > _rows.Count Then
          insertAt = _rows.Count
        End If
        CType(row, ModelRowView).ProvideTemporaryRowState = True
        If addToInnerView AndAlso Not Rows.AllowMove() Then
          AddRow(row)
          Return
        End If
        If addToInnerView Then
          ' The parent index is computed before the base insert, while _rows(insertAt) still names
          ' the row that follows. For an empty view it is the parent's end; for insertAt equal to
          ' Count it is after the inner row of the last view row; otherwise it is at the inner row
          ' of the view row at insertAt. Example: with view rows over parent indexes 4 and 7,
          ' insertAt 1 gives 7 and insertAt 2 gives 8.
          Dim innerIndex As Integer = If(_rows.Count = 0,
                                         _logicalParent._rows.Count,
                                         If(insertAt = _rows.Count,
                                            _logicalParent._rows.IndexOf(_rows(insertAt - 1).BasedOn) + 1,
                                            _logicalParent._rows.IndexOf(_rows(insertAt).BasedOn)))
          MyBase.InsertRow(row, insertAt)
          If _rows.Contains(row) Then
            PreserveRow(row)
            ' The parent receives the inner row only if the base insert kept the row view. An
            ' index of -1 (inner row not found) appends it.
            _logicalParent.InsertRow(innerRow, If(innerIndex = -1, _logicalParent._rows.Count, innerIndex))
            Return
          End If
        Else
          PreserveRow(row)
          MyBase.InsertRow(row, insertAt)
        End If
      Finally
        CType(row, ModelRowView).ProvideTemporaryRowState = False
      End Try
    End Sub

    Protected WithEvents _mainRow As ModelRowBase

    ''' <summary>
    ''' Holds the first row of the view, kept current by the PreviewCollectionChanged handler added
    ''' in InitClass. The setter raises PropertyChanged with the old and new value only when the
    ''' reference changes.
    ''' </summary>
    Public Property MainRow As ModelRowBase
      Get
        Return _mainRow
      End Get
      Protected Set(value As ModelRowBase)
        If _mainRow IsNot value Then
          Dim oldValue As ModelRowBase = _mainRow
          _mainRow = value
          OnPropertyChanged("MainRow", oldValue, value)
        End If
      End Set
    End Property

    ''' <summary>
    ''' Walks up through parent row views to the top-level view. A view whose parent row is not a
    ''' ModelRowView is its own main view.
    ''' </summary>
    Public ReadOnly Property MainView As ModelView
      Get
        If Not TypeOf _parentRow Is ModelRowView Then Return Me
        Return DirectCast(_parentRow, ModelRowView).View.MainView
      End Get
    End Property

    ''' <summary>
    ''' With a different index the row only moves in this view. With the same index, and more than
    ''' one row, the inner row is placed right after the inner row of the previous view row, or
    ''' right before that of the next view row when the row is first. Example: a predecessor whose
    ''' inner row sits at parent index 10 moves this inner row to 11.
    ''' </summary>
    Private Sub MoveRow(row As ModelRowBase, newIndex As Integer)
      Dim oldIndex As Integer = row.RowIndex
      If oldIndex <> newIndex Then
        _rows.Move(oldIndex, newIndex)
        Return
      End If
      If _rows.Count > 1 Then
        If oldIndex = 0 Then
          newIndex = _rows(1).BasedOn.RowIndex - 1
        Else
          newIndex = _rows(oldIndex - 1).BasedOn.RowIndex + 1
        End If
        oldIndex = row.BasedOn.RowIndex
        If oldIndex <> newIndex Then
          _logicalParent._rows.Move(oldIndex, newIndex)
        End If
      End If
    End Sub

    ''' <summary>
    ''' Creates a new parent row, applies the view's filters to it and wraps it.
    ''' </summary>
    Public Overloads Overrides Function NewRow() As ModelRowBase
      Return NewRow(InitInnerRow(LogicalParent.NewRow()))
    End Function

    ''' <summary>
    ''' Wraps the inner row in a ModelRowView linked to this view and its parent row, passing it
    ''' through the InitRow hook.
    ''' </summary>
    Protected Overridable Overloads Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return InitRow(New ModelRowView(Me, _parentRow, DirectCast(innerRow, ModelRow)))
    End Function

    Public ReadOnly Property ParentRow As ModelRowBase
      Get
        Return _parentRow
      End Get
    End Property

    Public Overrides ReadOnly Property Rank As Integer
      Get
        ' One level deeper than the logical parent, or 0 without one.
        If _logicalParent IsNot Nothing Then Return _logicalParent.Rank + 1
        Return 0
      End Get
    End Property

    Public ReadOnly Property Relation As ModelRelation
      Get
        Return _relation
      End Get
    End Property

    Public Overrides Sub ResetTableConstraints()
      If _logicalParent IsNot Nothing Then
        _logicalParent.ResetTableConstraints()
      End If
    End Sub

    ''' <summary>
    ''' The getter returns the optimized filter text, or the original text for any other version,
    ''' and Nothing when no filter is set. The setter compares the value with the original text,
    ''' lets OnRowFilterChanging cancel, and applies the change inside ModelRowView.RefreshTree,
    ''' which supplies the queue of pending refresh actions.
    ''' </summary>
    Public Property RowFilter(Optional rowFilterVersion As enumRowFilterVersion = enumRowFilterVersion.optimized) As String
      Get
        If rowFilterVersion = enumRowFilterVersion.optimized Then
          Return _rowFilterExpression?.RowFilter
        Else
          Return If(rowFilterVersion = enumRowFilterVersion.optimized, _rowFilterExpression?.RowFilter, _rowFilterExpression?.OriginalRowFilter)
        End If
      End Get
      Set(value As String)
        If value <> Me.RowFilter(enumRowFilterVersion.original) Then
          Dim cancel As Boolean = False
          OnRowFilterChanging(cancel)
          If Not cancel Then
            ModelRowView.RefreshTree(Sub(pendingRefreshActions As Queue) SetRowFilter(pendingRefreshActions, value, True))
          End If
        End If
      End Set
    End Property

    ''' <summary>
    ''' Filter expressions are shared through the table's Expressions, keyed by their optimized
    ''' text. If an equal RowFilterExpression exists, the new one is released and the existing one
    ''' gains a reference. If the key belongs to another kind of expression, the view stays
    ''' unfiltered. The old expression is released only after the rows are rebound.
    ''' </summary>
    Private Sub SetRowFilter(pendingRefreshActions As Queue, value As String, raiseRowFilterChanged As Boolean)
      Dim oldRowFilter As String = _rowFilterExpression?.OriginalRowFilter
      Dim oldExpression As RowFilterExpression = _rowFilterExpression
      _rowFilterExpression = Nothing
      If Not String.IsNullOrEmpty(value) Then
        _rowFilterExpression = RowFilterExpression.CreateRowFilterExpression(Me, value, True)
        If _rowFilterExpression IsNot Nothing Then
          Dim expression As ModelExpression = Table.Expressions(_rowFilterExpression.RowFilter)
          If expression Is Nothing Then
            Table.Expressions.Add(_rowFilterExpression)
          ElseIf TypeOf expression Is RowFilterExpression Then
            _rowFilterExpression.ReleaseRef()
            _rowFilterExpression = DirectCast(expression, RowFilterExpression)
            expression.AddRef()
          Else
            _rowFilterExpression.ReleaseRef()
            _rowFilterExpression = Nothing
          End If
        End If
      End If
      If _rowFilterExpression Is Nothing Then
        SetRowsItemsSource(pendingRefreshActions, _itemsSource)
      Else
        ' The rows come from the index bucket whose detail-view keys match and whose filter value
        ' is True. Example: one detail column with key 42 gives keys {42, True} over columns {that
        ' column, filter expression}.
        Dim keys() As Object = CommonFunctions.Combine(Of Object)(If(_detailViewSettings Is Nothing, Nothing, _detailViewSettings.Keys), New Object() {True})
        Dim indexColumns() As ModelColumn = CommonFunctions.Combine(Of ModelColumn)(If(_detailViewSettings Is Nothing, Nothing, _detailViewSettings.Columns), New ModelColumn() {_rowFilterExpression})
        SetRowsItemsSource(pendingRefreshActions, IndexContainer.GetIndex(_rowStateFilter, indexColumns).Item(keys))
      End If
      If oldExpression IsNot Nothing Then
        oldExpression.ReleaseRef()
      End If
      If raiseRowFilterChanged Then
        OnRowFilterChanged(oldRowFilter, value)
      End If
    End Sub

    ''' <summary>
    ''' Hook run before a filter change. Setting cancel to True keeps the old filter.
    ''' </summary>
    Protected Overridable Sub OnRowFilterChanging(ByRef cancel As Boolean)
    End Sub

    Protected Overridable Sub OnRowFilterChanged(oldRowFilter As String, newRowFilter As String)
    End Sub

    Public ReadOnly Property Rows As ModelRowViewCollection
      Get
        Return DirectCast(_rows, ModelRowViewCollection)
      End Get
    End Property

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(ModelRowView)
      End Get
    End Property

    Public ReadOnly Property RowStateFilter As DataViewRowState
      Get
        Return _rowStateFilter
      End Get
    End Property

    Public ReadOnly Property SortColumnName As String
      Get
        Dim descriptor As PropertyDescriptor = Rows.SortProperty
        If descriptor IsNot Nothing Then Return descriptor.Name
        Return Nothing
      End Get
    End Property

    ''' <summary>
    ''' When rowStateFilter is None, the parent's raw row collection is the source. Otherwise the
    ''' table's "this" expression, created and added when absent or else given a reference, indexes
    ''' the rows, and the True bucket under the row-state filter becomes the source. That reference
    ''' is kept for Dispose.
    ''' </summary>
    Public Sub New(name As String, table As ModelTable, Optional populateColumns As Boolean = True, Optional rowStateFilter As DataViewRowState = DataViewRowState.CurrentRows)
      MyBase.New(name, table)
      _logicalParent = table
      If rowStateFilter = DataViewRowState.None Then
        _itemsSource = table._rows
      Else
        Dim e As ModelExpression = table.Expressions("this")
        If e Is Nothing Then
          e = New ThisExpression(table, True)
          table.Expressions.Add(e)
        Else
          e.AddRef()
        End If
        _pendingReleaseRefs.Add(e)
        _itemsSource = table.IndexContainer.GetIndex(rowStateFilter, e).Item(True)
      End If
      InitClass(populateColumns, rowStateFilter)

    End Sub
    ''' <summary>
    ''' The MainRow handler is attached first so that it sees every later change. View columns are
    ''' created with Encapsulate from the parent's columns. UpdateIsLoaded(True) comes last, after
    ''' all loadables are registered, because it may complete loading immediately.
    ''' </summary>
    Protected Overridable Sub InitClass(populateColumns As Boolean, rowStateFilter As DataViewRowState)
      AddHandler _rows.PreviewCollectionChanged, Sub(sender As Object, e As NotifyCollectionChangedEventArgs)
                                                   If _rows.Count = 0 Then
                                                     MainRow = Nothing
                                                   Else
                                                     MainRow = _rows(0)
                                                   End If
                                                 End Sub
      _rowStateFilter = rowStateFilter
      If populateColumns AndAlso LogicalParent IsNot Nothing Then
        For Each col As ModelColumn In LogicalParent.Columns
          Columns.Add(col.Encapsulate)
        Next
      End If
      AddWeakEventHandler()
      _pendingLoadables = New PendingLoadableCollection(Me)
      AddLoadedHandler(CType(_logicalParent, ILoadable))
      AddCustomLoadedHandler()
      ' purge-Methode darf nicht aufgerufen werden, bis isLoaded = true
      UpdateIsLoaded(True)
    End Sub

    ''' <summary>
    ''' Runs under WriteSyncObject. It releases held references, unsubscribes from the parent,
    ''' aborts the detail-view wait, releases the loadables under _loadedSyncObject, disposes row
    ''' views from last to first and drops both sources. The base Dispose runs in every case.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
      If Not IsDisposed Then
        If disposing Then
          SyncLock _rows.WriteSyncObject
            For Each releaseRef As IUnknown In _pendingReleaseRefs
              releaseRef.ReleaseRef()
            Next
            _pendingReleaseRefs.Clear()
            RemoveWeakEventHandler()
            AbortWaitForDetailViewsCreated()
            SyncLock _loadedSyncObject
              _pendingLoadables?.Release()
              _pendingLoadables = Nothing
            End SyncLock
            For i As Integer = _rows.Count - 1 To 0 Step -1
              _rows(i).Dispose()
            Next
            _itemsSource = Nothing
            Rows.ItemsSource(Nothing) = Nothing
          End SyncLock
        End If
      End If
      MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' These binding-list style members forward to the Rows collection without adding behaviour.
    ''' </summary>
    Public ReadOnly Property AllowEdit As Boolean
      Get
        Return Rows.AllowEdit
      End Get
    End Property

    Public ReadOnly Property AllowNew As Boolean
      Get
        Return Rows.AllowNew
      End Get
    End Property

    Public Function AddNew() As ModelRowView
      Return DirectCast(Rows.AddNew(), ModelRowView)
    End Function

    Public ReadOnly Property AllowRemove As Boolean
      Get
        Return Rows.AllowRemove
      End Get
    End Property

    Public Sub ApplySort([property] As System.ComponentModel.PropertyDescriptor, direction As System.ComponentModel.ListSortDirection)
      Rows.ApplySort([property], direction)
    End Sub

    Public Function Find([property] As System.ComponentModel.PropertyDescriptor, key As Object) As Integer
      Return Rows.Find([property], key)
    End Function

    Public ReadOnly Property IsSorted As Boolean
      Get
        Return Rows.IsSorted
      End Get
    End Property

    Public Sub RemoveIndex([property] As System.ComponentModel.PropertyDescriptor)
      Rows.RemoveIndex([property])
    End Sub

    Public Sub RemoveSort()
      Rows.RemoveSort()
    End Sub

    Public ReadOnly Property SortDirection As System.ComponentModel.ListSortDirection
      Get
        Return Rows.SortDirection
      End Get
    End Property

    Public ReadOnly Property SortProperty As System.ComponentModel.PropertyDescriptor
      Get
        Return Rows.SortProperty
      End Get
    End Property

    Public ReadOnly Property SupportsChangeNotification As Boolean
      Get
        Return Rows.SupportsChangeNotification
      End Get
    End Property

    Public ReadOnly Property SupportsSearching As Boolean
      Get
        Return Rows.SupportsSearching
      End Get
    End Property

    Public ReadOnly Property SupportsSorting As Boolean
      Get
        Return Rows.SupportsSorting
      End Get
    End Property

    Public Sub AddIndex([property] As PropertyDescriptor)
      Rows.AddIndex([property])
    End Sub

    ''' <summary>
    ''' Inherited extended properties are taken from the logical parent.
    ''' </summary>
    Protected NotOverridable Overrides Function GetInheritedPropertiesContainer() As IExtendedPropertiesContainer
      Return _logicalParent
    End Function

#Region "ICustomTypeDescriptor"
    ''' <summary>
    ''' One shared, empty attribute collection returned for every view.
    ''' </summary>
    Private Shared ReadOnly _attributes As New AttributeCollection

    Public Function GetAttributes() As System.ComponentModel.AttributeCollection Implements ICustomTypeDescriptor.GetAttributes
      Return _attributes
    End Function

    Public Function GetClassName() As String Implements ICustomTypeDescriptor.GetClassName
      Return Me.GetType().FullName
    End Function

    Public Function GetComponentName() As String Implements ICustomTypeDescriptor.GetComponentName
      Return Name
    End Function

    Public Function GetConverter() As System.ComponentModel.TypeConverter Implements ICustomTypeDescriptor.GetConverter
      Return Nothing
    End Function

    Public Function GetDefaultEvent() As System.ComponentModel.EventDescriptor Implements ICustomTypeDescriptor.GetDefaultEvent
      Return Nothing
    End Function

    Public Function GetDefaultProperty() As System.ComponentModel.PropertyDescriptor Implements ICustomTypeDescriptor.GetDefaultProperty
      Return Nothing
    End Function

    Public Function GetEditor(editorBaseType As System.Type) As Object Implements ICustomTypeDescriptor.GetEditor
      Return Nothing
    End Function

    Public Overloads Function GetEvents() As System.ComponentModel.EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
      Return GetEvents(Nothing)
    End Function

    Public Overloads Function GetEvents(attributes() As Attribute) As System.ComponentModel.EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
      Return Nothing
    End Function

    Public Overloads Function GetProperties() As System.ComponentModel.PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
      Return GetProperties(Nothing)
    End Function

    ''' <summary>
    ''' Ignores the attribute filter and returns the properties of the view's runtime type.
    ''' GetEvents, GetConverter and the other descriptor members return Nothing.
    ''' </summary>
    Public Overloads Function GetProperties(attributes() As Attribute) As System.ComponentModel.PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
      Return TypeDescriptor.GetProperties(Me.GetType())
    End Function

    Public Function GetPropertyOwner(pd As System.ComponentModel.PropertyDescriptor) As Object Implements ICustomTypeDescriptor.GetPropertyOwner
      Return Me
    End Function
#End Region
#Region "DetailViewSettings"
    ''' <summary>
    ''' Detail-view columns and the parent rows they depend on. Keys reads, in parent-row order,
    ''' each parent row's value in its relation's parent column, or Nothing when that parent row is
    ''' missing.
    ''' </summary>
    Private Class DetailViewSettings
      Private ReadOnly _parentRows As KeyValuePair(Of ModelRelation, ModelRowBase)()
      Public Sub New(columns() As ModelColumn,
                     parentRows As List(Of KeyValuePair(Of ModelRelation, ModelRowBase)))
        Me.Columns = columns
        _parentRows = parentRows.ToArray
      End Sub
      Public ReadOnly Property Keys As Object()
        Get
          Return (From de In _parentRows Select New With {de, .key = If(de.Value Is Nothing, Nothing, de.Value.BasedOn()(de.Key.ParentColumn))}).Select(Function(e) e.key).ToArray
        End Get
      End Property
      Public ReadOnly Columns() As ModelColumn
    End Class
#End Region
#Region "deprecated"
    Public ReadOnly Property SelfRelationParentRow As ModelRowBase

    Public ReadOnly Property Table As ModelTable
      Get
        Return _logicalParent
      End Get
    End Property

    ''' <summary>
    ''' Taken from the logical parent, or a fixed constant when the view has none.
    ''' </summary>
    Public Overrides ReadOnly Property TableConstraints As PatConstants.enumConstraints
      Get
        If _logicalParent IsNot Nothing Then Return _logicalParent.TableConstraints
        Return CType(1073741824, PatConstants.enumConstraints)
      End Get
    End Property

    ''' <summary>
    ''' Builds the set with constraint checking off while loading, then restores the previous
    ''' setting. An exception on restoring is ignored, so the set is still returned. False delegates
    ''' to the parameterless ToDataSet.
    ''' </summary>
    Public Overridable Overloads Function ToDataSet(useViewSchema As Boolean) As DataSet
      If useViewSchema Then
        Dim ds As New DataSet
        Dim enforceConstraints = ds.EnforceConstraints
        ds.EnforceConstraints = False
        ToDataTable(ds, Me, New Dictionary(Of String, String))
        Try
          ds.EnforceConstraints = enforceConstraints
        Catch
        End Try
        Return ds
      Else
        Return ToDataSet()
      End If
    End Function

    ''' <summary>
    ''' Hook deciding whether a nested child view is exported. The base version includes every child
    ''' view.
    ''' </summary>
    Protected Overridable Function IsToDataSetChildView(childView As ModelView) As Boolean
      Return True
    End Function

    ''' <summary>
    ''' The table is named after the view, or Parent_Child of the nested-in relation. Each view
    ''' column is exported, and the primary key is set when its inner column is the base table's
    ''' key. Key columns needed for relations that the view does not show are added under generated
    ''' "C_" names and recorded in columnMap, so the caller can build DataRelations on them.
    ''' </summary>
    Protected Overloads Function ToDataTable(columnMap As Dictionary(Of String, String)) As DataTable
      ' während copyOperation werden alle defaultwerte, alle constraints gelöscht.
      '   auch fieldType wird überschrieben.
      Dim mt As ModelTable = BasedOn()
      Dim parentRelation As ModelRelation
      If mt Is Nothing Then
        parentRelation = Nothing
      Else
        parentRelation = mt.NestedInRelation
      End If
      Dim cols As New List(Of ModelColumn)
      ' speichert die aus dieser View zurückzugebende columns
      Dim colMap As New Dictionary(Of ModelColumn, ModelColumn)
      ' ordnet den innerColumns jeweils eine der ColumnMapping zugehörige zu
      Dim newTable As New DataTable(If(parentRelation Is Nothing, Me.Name, parentRelation.ParentTable.Name & "_" & _
                                            parentRelation.ChildTable.Name))
      For Each prop As KeyValuePair(Of String, Object) In ExtendedProperties
        newTable.ExtendedProperties.Add(prop.Key, prop.Value)
      Next
      For Each col As ModelColumn In Columns
        Dim newColumn As New DataColumn(col.Name, col.PropertyType)
        Dim innerColumn As ModelColumn = col.InnerColumn
        newTable.Columns.Add(newColumn)
        cols.Add(col)
        If Not innerColumn Is Nothing AndAlso Not colMap.ContainsKey(innerColumn) Then
          colMap.Add(innerColumn, col)
          If innerColumn.IsPKey AndAlso mt.Columns.Contains(innerColumn) Then
            newTable.PrimaryKey = New DataColumn() {newColumn}
          End If
        End If
        For Each prop As KeyValuePair(Of String, Object) In col.ExtendedProperties
          newColumn.ExtendedProperties.Add(prop.Key, prop.Value)
        Next
      Next
      ' die parentColumns der parentTable in die neue Table übertragen
      If Not mt Is Nothing Then
        Dim listOfParentColumns As New List(Of ModelColumn)
        ' nur wenn this die parentTable der view ist, gibt es eine case in der
        ' sich die PkColumn von der targetParentColumn unterscheidet.
        ' in allen anderen fällen ist die pkParentColumn ganz normal in der
        ' liste so wie jede andere fremdkeyColumn auch. sie muss somit nicht explizit
        ' hinzugefügt werden.
        If Not parentRelation Is Nothing Then
          listOfParentColumns.Add(parentRelation.ChildColumn)
        End If
        ' For a self relation both its parent and child columns are kept. For other nested child
        ' relations only the parent column is kept.
        For Each relationCandidate As ModelRelation In mt.ChildRelations
          If relationCandidate.ChildTable Is mt Then
            ' es handelt sich hier um die selfRelation. hier sollen nur die
            ' parentColumn der selfRelation hinzugefügt werden, nicht die
            ' fremd-keys
            listOfParentColumns.Add(relationCandidate.ParentColumn)
            listOfParentColumns.Add(relationCandidate.ChildColumn)
          ElseIf relationCandidate.Nested Then
            listOfParentColumns.Add(relationCandidate.ParentColumn)
          End If
        Next
        For Each parentColumn As ModelColumn In listOfParentColumns
          If Not colMap.ContainsKey(parentColumn) Then
            Dim parentColumnName As String =
                          "C_" & Guid.NewGuid.ToString("N")
            Dim newParentColumn As New DataColumn(parentColumnName, parentColumn.PropertyType)
            newTable.Columns.Add(newParentColumn)
            If parentColumn.IsPKey Then newTable.PrimaryKey = New DataColumn() {newParentColumn}
            columnMap.Add(parentColumn.Name, parentColumnName)
            cols.Add(parentColumn)
            colMap.Add(parentColumn, parentColumn)
            For Each prop As KeyValuePair(Of String, Object) In parentColumn.ExtendedProperties
              newParentColumn.ExtendedProperties.Add(prop.Key, prop.Value)
            Next
            ' "BaseColumn" records which model column a generated column came from, unless the
            ' copied properties already set it.
            If Not newParentColumn.ExtendedProperties.ContainsKey("BaseColumn") Then
              newParentColumn.ExtendedProperties.Add("BaseColumn", parentColumn.Name)
            End If
          ElseIf Not columnMap.ContainsKey(parentColumn.Name) Then
            columnMap.Add(parentColumn.Name, colMap(parentColumn).Name)
          End If
        Next
      End If
      ' the data is loaded threadsafe into an Object-Array and then this array is loaded
      ' directly into the datatable
      Dim arrCols() As ModelColumn = cols.ToArray
      Dim loadedRow As DataRow
      Dim contents() As Object
      ' speichert die import-contents
      newTable.BeginLoadData()
      ' Rows are read under the _rows lock so the exported set does not change during the copy.
      ' LoadDataRow with True yields Unchanged and with False yields Added.
      SyncLock _rows
        For Each dstRow As ModelRowBase In _rows
          Select Case dstRow.State
            Case DataRowState.Added
              contents = dstRow.ItemArray(arrCols)
              newTable.LoadDataRow(contents, False)
            ' A deleted row is loaded as accepted and then deleted, so the DataTable reports it as
            ' Deleted.
            Case DataRowState.Deleted
              contents = dstRow.ItemArray(arrCols)
              loadedRow = newTable.LoadDataRow(contents, True)
              loadedRow.Delete()
            ' The original values are loaded as accepted and then overwritten with the current
            ' values, so the row ends up Modified with both versions present.
            Case DataRowState.Modified
              Dim originalContents() As Object
              ' speichert die spaltenweise upzudatenden contents der row
              originalContents = dstRow.ItemArray(DataRowVersion.Original, arrCols)
              loadedRow = newTable.LoadDataRow(originalContents, True)
              contents = dstRow.ItemArray(arrCols)
              For c As Integer = 0 To newTable.Columns.Count - 1
                loadedRow(c) = contents(c)
              Next
            Case DataRowState.Unchanged
              contents = dstRow.ItemArray(arrCols)
              newTable.LoadDataRow(contents, True)
          End Select
        Next
      End SyncLock
      ' Exceptions from EndLoadData, such as constraint violations, are ignored and the table is
      ' returned as loaded.
      Try
        newTable.EndLoadData()
      Catch
      End Try
      Return newTable
    End Function

    ''' <summary>
    ''' Adds this view's table, then walks the child relations of its base table. A nested relation
    ''' is exported recursively through a temporary child view, and a nested DataRelation is added
    ''' when both key names are mapped. A self relation becomes a DataRelation within the same
    ''' table. The temporary child view is disposed whether or not it was exported.
    ''' </summary>
    Protected Overloads Function ToDataTable(ds As DataSet, mv As ModelView, columnMap As Dictionary(Of String, String)) As DataTable
      Dim targetTable As DataTable = mv.ToDataTable(columnMap)
      ds.Tables.Add(targetTable)
      For Each targetRelation As ModelRelation In Relations.ChildRelations(mv.BasedOn)
        Dim parentColumnName As String = targetRelation.ParentColumn.Name
        Dim childColumnName As String = targetRelation.ChildColumn.Name
        If targetRelation.Nested Then
          Dim detailView As ModelView = targetRelation.ChildTable.CreateView(targetRelation, Nothing)
          If IsToDataSetChildView(detailView) Then
            Dim dataTableColumnMap As New Dictionary(Of String, String)
            Dim childTable As DataTable
            childTable = ToDataTable(ds, detailView, dataTableColumnMap)
            If Not childTable Is Nothing AndAlso
              columnMap.ContainsKey(parentColumnName) AndAlso
              dataTableColumnMap.ContainsKey(childColumnName) Then
              Dim dataRelation As New DataRelation(
                                targetRelation.Name,
                                targetTable.Columns(columnMap(parentColumnName)),
                                childTable.Columns(dataTableColumnMap(childColumnName)), True
                                     ) With {.Nested = True}
              ds.Relations.Add(dataRelation)
            End If
          End If
          detailView.Dispose()
        ElseIf targetRelation.ChildTable Is targetRelation.ParentTable Then
          Dim dataRelation As New DataRelation(targetRelation.Name,
                                targetTable.Columns(columnMap(parentColumnName)),
                                targetTable.Columns(columnMap(childColumnName)), True)
          ds.Relations.Add(dataRelation)
        End If
      Next
      Return targetTable
    End Function
#End Region

    ''' <summary>
    ''' Base for row collections owned by a ModelView. NewRow goes through the view's NewRow so that
    ''' new wrappers pass InitRow.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public MustInherit Class ModelRowViewCollectionBase
      Inherits ModelRowCollection

      Friend Sub New(container As ModelView)
        MyBase.New(container)
      End Sub

      Public Shadows ReadOnly Property Container As ModelView
        Get
          Return DirectCast(MyBase.Container, ModelView)
        End Get
      End Property

      Protected Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return Container.NewRow(innerRow)
      End Function
    End Class

    ''' <summary>
    ''' After a move from the items source is applied, brings children of the self relation back
    ''' behind their moved parent.
    ''' </summary>
    Protected Class SelfRelationModelRowViewCollection
      Inherits ModelRowViewCollection

      Private ReadOnly _owner As ModelView

      Public Sub New(container As ModelView)
        MyBase.New(container)
        _owner = container
      End Sub

      Protected Overrides Function _itemsSource_RowMoved(e As NotifyCollectionChangedEventArgs) As Boolean
        If MyBase._itemsSource_RowMoved(e) Then
          MoveChildRows(Find(DirectCast(e.NewItems(0), ModelRow)))
          Return True
        End If
        Return False
      End Function

      ''' <summary>
      ''' Acts only when the view's relation is the nested-in relation of its base table. It walks
      ''' the child view from last to first and moves each child found before its parent to the
      ''' parent's index. The parent's index is read again for each child because an earlier move
      ''' changes it.
      ''' </summary>
      Private Sub MoveChildRows(rowView As ModelRowView)
        If rowView IsNot Nothing AndAlso _owner._relation IsNot Nothing AndAlso _owner._relation Is _owner.Relations.NestedInRelation(_owner.BasedOn()) Then
          Dim childView As ModelView = rowView.SelfRelationView(False)
          If childView IsNot Nothing AndAlso childView._rows.Count > 0 Then
            For i As Integer = childView._rows.Count - 1 To 0 Step -1
              Dim childIndex As Integer = IndexOf(childView._rows(i).BasedOn)
              Dim parentIndex As Integer = IndexOf(rowView)
              If childIndex >= 0 AndAlso childIndex < parentIndex Then
                MyBaseMove(childIndex, parentIndex)
              End If
            Next
          End If
        End If
      End Sub
    End Class
  End Class

End Namespace
