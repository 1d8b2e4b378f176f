' Keeps a table-like container of model rows: its columns, its nested init and load lifecycle, and
' its conversion to and from DataSet, DataTable and JSON. BeginInit/EndInit and
' EnterLoading/ExitLoading are counted pairs, and only the outermost closing call acts: the last
' EndInit runs Purge, and the last ExitLoading raises Loaded after the row write lock is released.
' IsLoaded moves from undefined after invalidation, to False while loading, to True in OnLoaded,
' and the custom Loaded event calls late subscribers at once so AwaitLoaded cannot miss
' completion. Load fills the base table first and then each nested child table through a Parallel
' helper, reporting progress through LoadThreadState. Export walks nested child relations
' recursively, and converter objects map nullable booleans to integers and can append constraint
' columns.
Imports System.ComponentModel
Imports System.Collections.Specialized
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Threading
Imports System.Collections.ObjectModel
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Collections
Imports ObroFen.Common
Imports ObroFen.Common.Enums
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Indices
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Runtime
Imports ObroFen.Common.Generic
Imports ObroFen.Common.Enums.enumTriState
Imports ObroFen.Threading
Imports System.Reflection
Imports System.Data
Imports ObroFen.Interfaces
Imports System.Runtime.CompilerServices
Imports DeadLockSniffer
Imports ObroFen.Data.DataSource.JSONProvider
Imports PatConstants
Imports Lib04.EventBus

Namespace Data
  Partial Public MustInherit Class ModelRowContainer
    Inherits ModelRowContainerBase
    Implements INotifyPropertyChanged, ISupportInitialize, ObroFen.Interfaces.IDisposable, ILoadable,
               ICommonDataInterface, IDataEnvironment, ObroFen.Interfaces.IServiceProvider,
               IModelPropertyBaseObserver, ITypedList

    ''' <summary>
    ''' The logical parent table also serves as the data environment, so it must implement
    ''' IDataEnvironment or the cast throws.
    ''' </summary>
    Friend Sub New(name As String, logicalParent As ModelTable)
      Me.New(name, logicalParent, CType(logicalParent, IDataEnvironment))
    End Sub

#Region "Dispose"

    Public Event Disposed As EventHandler Implements ObroFen.Interfaces.IDisposable.Disposed

    ''' <summary>
    ''' Once set, later Dispose calls skip child disposal, observer detachment and the Disposed
    ''' event, so cleanup runs at most once.
    ''' </summary>
    Private _isDisposed As Boolean

    Public ReadOnly Property IsDisposed As Boolean Implements ObroFen.Interfaces.IDisposable.IsDisposed
      Get
        Return _isDisposed
      End Get
    End Property

    ''' <summary>
    ''' With disposing True, child containers from the relations are disposed depth-first before
    ''' this container detaches from its apartment-state property. Disposed is raised in both modes,
    ''' but the flag is set after the event, so a handler that reads IsDisposed still sees False.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
      If (Not _isDisposed) Then
        If (disposing) Then
          'cleanup managed components
          For Each modelRow As ModelRowContainer In Children
            ' Recursion: each child disposes its own children first.
            modelRow.Dispose(True)
          Next
          'stop all apartment running tasks by setting ApartmentState to zero
          SetApartmentStateProperty(Nothing)
        End If

        'raise events
        RaiseEvent Disposed(Me, New System.EventArgs)

      End If
      ' Set outside the first If so that a second call always finds it True and returns without
      ' work.
      _isDisposed = True
    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
      ' Managed cleanup runs first, and then finalization is suppressed because nothing is left
      ' for a finalizer to do.
      Dispose(True)
      System.GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "INotifyPropertyChanged"

    ''' <summary>
    ''' Called by the apartment-state property this container observes after
    ''' SetApartmentStateProperty registers it; the change is re-raised as this container's own
    ''' PropertyChanged under the name "ApartmentState".
    ''' </summary>
    Public Sub OnCurrentChanged(mp As ModelProperty, e As ObroFen.ComponentModel.PropertyChangedEventArgs) Implements IModelPropertyBaseObserver.OnCurrentChanged
      OnPropertyChanged(e.Copy("ApartmentState"))
    End Sub

    ''' <summary>
    ''' The property reference is kept until SetApartmentStateProperty replaces or clears it, so
    ''' nothing needs to happen here.
    ''' </summary>
    Public Sub OnDisposed(mp As ModelProperty) Implements IModelPropertyBaseObserver.OnDisposed
      'do nothing
    End Sub

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

#End Region

#Region "OnPropertyChanged"

    ''' <summary>
    ''' Wraps a typed old/new pair into the richer args type, so listeners can cast e to read both
    ''' values instead of re-reading the property.
    ''' </summary>
    Protected Overridable Sub OnPropertyChanged(Of TValue)(propertyName As String,
                                              oldValue As TValue,
                                              newValue As TValue)
      OnPropertyChanged(New Global.ObroFen.ComponentModel.PropertyChangedEventArgs(Of TValue)(propertyName,
                                                                              oldValue, newValue))
    End Sub

    ''' <summary>
    ''' Every PropertyChanged notification in this class, including the IsLoaded changes from
    ''' loading, passes through here, so an override sees all of them.
    ''' </summary>
    Protected Overridable Sub OnPropertyChanged(e As Global.ObroFen.ComponentModel.PropertyChangedEventArgs)
      RaiseEvent PropertyChanged(Me, e)
    End Sub

#End Region

#Region "Initialize"

    ''' <summary>
    ''' Nesting depth of BeginInit calls; Initializing reports True while any call is still open.
    ''' </summary>
    Private _pendingEndInitCalls As Integer

    Public ReadOnly Property Initializing As Boolean
      Get
        Return _pendingEndInitCalls > 0
      End Get
    End Property

    ''' <summary>
    ''' The row collection is put into init mode on every call, so its own nesting stays in step
    ''' with this counter.
    ''' </summary>
    Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
      _pendingEndInitCalls += 1
      _rows.BeginInit()
    End Sub

    ''' <summary>
    ''' The row collection leaves init mode before the count drops, so Purge runs against rows that
    ''' have already finished their own EndInit.
    ''' </summary>
    Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
      'denormalizations are supported after call of last EndInit()
      _rows.EndInit()

      ' Math.Max clamps at zero, so an unmatched EndInit cannot drive the counter negative.
      ' Example: BeginInit, BeginInit, EndInit leaves 1 and no Purge; the second EndInit reaches 0
      ' and purges. Any further EndInit stays at 0 and purges again.
      _pendingEndInitCalls = Math.Max(0, _pendingEndInitCalls - 1)
      If (_pendingEndInitCalls = 0) Then
        Purge()
      End If
    End Sub

#End Region

#Region "Invalidate"

    ''' <summary>
    ''' Splits Invalidate into two steps: the state is reset here silently, and EndInvalidate raises
    ''' Invalidated later, so work can happen between the reset and the notification.
    ''' </summary>
    Public Overridable Sub BeginInvalidate()
      _isLoaded = enumTriState.undefined
    End Sub

    Public Overridable Sub EndInvalidate()
      RaiseEvent Invalidated(Me, DefaultEventArgs)
    End Sub

    ''' <summary>
    ''' Shared helper that lets code holding only an instance reference finish an invalidation begun
    ''' by BeginInvalidate.
    ''' </summary>
    Protected Shared Sub EndInvalidate(instance As ModelRowContainer)
      instance.EndInvalidate()
    End Sub

    ''' <summary>
    ''' Resets and notifies in one step; Load uses this on the base table before filling starts.
    ''' </summary>
    Public Overridable Sub Invalidate() Implements ILoadable.Invalidate
      _isLoaded = enumTriState.undefined
      RaiseEvent Invalidated(Me, DefaultEventArgs)
    End Sub

    Public Event Invalidated As EventHandler Implements ILoadable.Invalidated

#End Region

#Region "Load and unload"

    ''' <summary>
    ''' Tri-state: undefined after invalidation, False while loading when the container had been
    ''' loaded, True once OnLoaded has run.
    ''' </summary>
    Public Overridable ReadOnly Property IsLoaded As enumTriState Implements ILoadable.IsLoaded
      Get
        Return _isLoaded
      End Get
    End Property

    ''' <summary>
    ''' Nesting depth of EnterLoading calls; only the call that brings it back to zero triggers
    ''' OnLoaded.
    ''' </summary>
    Dim _pendingEndLoadingCalls As Integer

    ''' <summary>
    ''' Callers pass lockTaken as False and test it in a Finally, as Fill does. Monitor.Enter sets
    ''' it to True only once the write lock on the rows is held. Passing True skips taking the lock,
    ''' for callers that already hold it. The lock stays held until ExitLoading, so the Loading
    ''' notifications below run inside it.
    ''' </summary>
    Public Overridable Sub EnterLoading(ByRef lockTaken As Boolean) Implements ILoadable.EnterLoading
      'see http://www.codeproject.com/KB/threads/QuickLock.aspx

      _supportedMULIds.BeginInit()
      ' A caller that already holds the lock passes True here so the monitor is not entered a
      ' second time.
      If Not lockTaken Then
        Monitor.Enter(_rows.WriteSyncObject, lockTaken)
      End If

      'raise events
      Dim oldValue As enumTriState = _isLoaded
      ' Counted before the state change, so nested loads share one Loaded notification.
      _pendingEndLoadingCalls += 1
      ' Only a loaded container is downgraded to False; an undefined state stays undefined until
      ' OnLoaded sets True.
      If (_isLoaded = enumTriState.True) Then
        _isLoaded = enumTriState.False
      End If
      ' The args carry the state from before and after this call, for example True to False on a
      ' reload, or undefined to undefined after an Invalidate.
      OnLoading(New Global.ObroFen.ComponentModel.PropertyChangedEventArgs(Of enumTriState)("IsLoaded",
                                                                             oldValue,
                                                                             _isLoaded))
    End Sub

    ''' <summary>
    ''' Must be paired with EnterLoading. Example: Enter, Enter, Exit, Exit raises Loaded only on
    ''' the second Exit. An extra Exit when the count is already 0 leaves it at 0 and raises
    ''' nothing.
    ''' </summary>
    Public Overridable Sub ExitLoading() Implements ILoadable.ExitLoading

      ' OnLoaded is only captured here and invoked at the end, after the monitor is released and
      ' SupportedMULIds leaves init, so Loaded handlers never run while holding the row write
      ' lock.
      Dim action As Action = Nothing
      If (_pendingEndLoadingCalls > 0) Then
        _pendingEndLoadingCalls -= 1
        If (_pendingEndLoadingCalls = 0) Then
          action = AddressOf OnLoaded
        End If
      Else
        _pendingEndLoadingCalls = 0
      End If

      ' Monitor.IsEntered checks the calling thread only, so a thread that never took the lock
      ' does not try to release it. Each call releases one level of a re-entered monitor.
      If (Monitor.IsEntered(_rows.WriteSyncObject)) Then
        Monitor.Exit(_rows.WriteSyncObject)
      End If
      ' Closes the BeginInit that EnterLoading opened on the supported id collection, keeping both
      ' nested counts in step.
      _supportedMULIds.EndInit()

      If (Not (action Is Nothing)) Then
        action()
      End If
    End Sub

    ''' <summary>
    ''' Backing delegate for the custom Loaded event; it is read and replaced only under
    ''' _loadedSyncObject, which OnLoaded also locks.
    ''' </summary>
    Dim _loadedHandler As EventHandler

    ''' <summary>
    ''' Guards _loadedHandler and the _isLoaded transitions to True made in OnLoaded.
    ''' </summary>
    Friend ReadOnly _loadedSyncObject As New Object

    ''' <summary>
    ''' A subscriber that arrives after loading has finished is called at once with EventArgs.Empty,
    ''' outside the lock, and its exceptions are swallowed. This replay lets AwaitLoaded subscribe
    ''' without missing a load that completes just before it.
    ''' </summary>
    Public Custom Event Loaded As EventHandler Implements ILoadable.Loaded
      AddHandler(value As EventHandler)
        ' The state is read under the same lock OnLoaded uses, so either the handler is already in
        ' the snapshot OnLoaded takes, or this read already sees True.
        Dim currentState As enumTriState
        SyncLock _loadedSyncObject
          currentState = _isLoaded
          If (_loadedHandler Is Nothing) Then
            _loadedHandler = value
          Else
            _loadedHandler = CType([Delegate].Combine(_loadedHandler, value), EventHandler)
          End If
        End SyncLock

        If (currentState = enumTriState.True) Then
          Try
            value(Me, Global.System.EventArgs.Empty)
          Catch
          End Try
        End If
      End AddHandler

      RemoveHandler(value As EventHandler)
        ' The null check outside the lock avoids locking when there is no subscriber.
        ' Delegate.Remove returns Nothing once the last handler is removed.
        If (Not (_loadedHandler Is Nothing)) Then
          SyncLock _loadedSyncObject
            _loadedHandler = CType([Delegate].Remove(_loadedHandler, value), EventHandler)
            If (Not (_loadedHandler Is Nothing)) Then
              Dim invocationList() As [Delegate] = _loadedHandler.GetInvocationList()
              If (invocationList Is Nothing OrElse invocationList.Length = 0) Then
                _loadedHandler = Nothing
              End If
            End If
          End SyncLock
        End If
      End RemoveHandler

      RaiseEvent(sender As Object, e As Global.System.EventArgs)
        ' Raising the event goes through OnLoaded, which also moves IsLoaded to True when no args
        ' are passed.
        OnLoaded(sender, e)
      End RaiseEvent
    End Event

    ''' <summary>
    ''' Raises an event to signal completion of bulk load.
    ''' </summary>
    Protected Sub OnLoaded()
      ' Parameterless form captured by ExitLoading as the action to run once the outermost load
      ' completes.
      OnLoaded(Me, Global.System.EventArgs.Empty)
    End Sub

#End Region

#Region "Loading event"

    ''' <summary>
    ''' The state change and the invocation-list snapshot happen under one lock, so subscribers
    ''' added or removed while handlers run do not affect this raise. PropertyChanged for IsLoaded
    ''' fires before any Loaded handler, and each handler's exception is swallowed so the rest still
    ''' run. When pcea is supplied, _isLoaded is left unchanged and only the given args are raised.
    ''' </summary>
    <IgnoreSyncLockChecker>
    Protected Overridable Sub OnLoaded(sender As Object, e As Global.System.EventArgs,
                              Optional pcea As Global.ObroFen.ComponentModel.PropertyChangedEventArgs(Of enumTriState) = Nothing)

      Dim callList As [Delegate]()
      SyncLock _loadedSyncObject
        If (pcea Is Nothing) Then
          ' Example: after Invalidate the args are undefined to True; after a reload they are
          ' False to True.
          pcea = New Global.ObroFen.ComponentModel.PropertyChangedEventArgs(Of enumTriState)("IsLoaded", _isLoaded, enumTriState.True)
          _isLoaded = enumTriState.True
        End If
        callList = _loadedHandler?.GetInvocationList()
      End SyncLock

      OnPropertyChanged(pcea)
      If (Not (callList Is Nothing)) Then
        For Each hl As EventHandler In callList
          Try
            'raise the Loaded event
            hl(sender, e)
          Catch
          End Try
        Next
      End If
    End Sub

    Public Event Loading As EventHandler Implements ILoadable.Loading
    ''' <summary>
    ''' Runs while EnterLoading still holds the row write lock: the IsLoaded property change is
    ''' raised first, then Loading.
    ''' </summary>
    Protected Overridable Sub OnLoading(e As Global.ObroFen.ComponentModel.PropertyChangedEventArgs(Of enumTriState))
      OnPropertyChanged(e)
      RaiseEvent Loading(Me, DefaultEventArgs)
    End Sub

#End Region

#Region "GetItemProperties"

    ''' <summary>
    ''' Passing ModelRowBase means reflected row properties are skipped, so bound views see only the
    ''' column descriptors.
    ''' </summary>
    Public Overridable Function GetItemProperties(listAccessors() As PropertyDescriptor) As PropertyDescriptorCollection Implements ITypedList.GetItemProperties
      Return Me.GetItemProperties(GetType(ModelRowBase))
    End Function

    ''' <summary>
    ''' The list name is the container's Name, with no dependence on the accessors.
    ''' </summary>
    Public Overridable Function GetListName(listAccessors() As PropertyDescriptor) As String Implements ITypedList.GetListName
      Return _name
    End Function

#Region "Private class members"

    ''' <summary>
    ''' Descriptor collections cached per row type; the dictionary doubles as the lock object for
    ''' GetItemProperties and ColumnCollectionChanged.
    ''' </summary>
    Friend ReadOnly _getItemPropertiesResults As New Dictionary(Of Type, PropertyDescriptorCollection)
#End Region

    ''' <summary>
    ''' This method is needed when the view is attached to a ModelRelation.
    ''' </summary>
    Friend Overridable Function GetItemProperties(rowType As Type) As PropertyDescriptorCollection
      ' Built once per row type, then served from the cache until the columns change.
      SyncLock _getItemPropertiesResults
        Dim value As PropertyDescriptorCollection = Nothing
        If (Not _getItemPropertiesResults.TryGetValue(rowType, value)) Then

          Dim columnsCount As Integer = _columns.Count
          Dim propertyDescriptionsFromRow As PropertyDescriptorCollection = TypeDescriptor.GetProperties(rowType)
          ' Capacity is an upper bound; names that collide case-insensitively need fewer entries.
          Dim capacity As Integer = columnsCount + propertyDescriptionsFromRow.Count
          Dim temp As New Dictionary(Of String, PropertyDescriptor)(capacity,
                                                                   StringComparer.OrdinalIgnoreCase)

          ' For a derived row type, its reflected properties go in first, so a column with the
          ' same name, ignoring case, replaces them below.
          If (rowType IsNot GetType(ModelRowBase)) Then
            For Each propDescr As PropertyDescriptor In propertyDescriptionsFromRow
              temp(propDescr.Name) = propDescr
            Next
          End If

          ' Walking columns backwards means that when two columns share a name ignoring case, the
          ' lower index is written last and wins. Example: "Total" at 0 and "TOTAL" at 3 keep
          ' index 0's descriptor.
          For index As Integer = columnsCount - 1 To 0 Step -1
            Dim propDescr As PropertyDescriptor = _columns(index).ToPropertyDescriptor
            temp(propDescr.Name) = propDescr
          Next

          value = New PropertyDescriptorCollection(temp.Values.ToArray)
          _getItemPropertiesResults(rowType) = value
        End If

        Return value
      End SyncLock
    End Function

#End Region

#Region "ColumnCollection.IObserver"

    Protected Overridable Sub ColumnCollectionChanged(sender As Object, e As NotifyCollectionChangedEventArgs) _
    Implements ModelColumnCollection(Of ModelColumn).IObserver.ColumnCollectionChanged
      ' A Move only reorders columns, so the set of names and types is unchanged and the cache
      ' survives. Add, Remove, Replace and Reset clear every row type's entry, and the next
      ' GetItemProperties rebuilds it.
      SyncLock _getItemPropertiesResults
        If (e.Action <> NotifyCollectionChangedAction.Move) Then
          'remove all cached properties because current property definitions may be wrong
          _getItemPropertiesResults.Clear()
        End If
      End SyncLock
    End Sub

#End Region

#Region "Conversion operators"

    ''' <summary>
    ''' Widening lets a DataTable be used where a container is expected; Nothing converts to
    ''' Nothing, and the conversion runs through TableBuilder.Convert with True.
    ''' </summary>
    Public Overloads Shared Widening Operator CType(value As DataTable) As ModelRowContainer
      If (Not (value Is Nothing)) Then
        Return TableBuilder.Convert(value, True)
      End If
      Return Nothing
    End Operator

    ''' <summary>
    ''' Exports every row with the default converter; Nothing stays Nothing.
    ''' </summary>
    Public Overloads Shared Widening Operator CType(value As ModelRowContainer) As DataTable
      If (Not (value Is Nothing)) Then
        Return value.ToDataTable()
      End If
      Return Nothing
    End Operator

    ''' <summary>
    ''' Goes through ToDataSet, so nested child tables and their relations are included.
    ''' </summary>
    Public Overloads Shared Widening Operator CType(value As ModelRowContainer) As DataSet
      If (Not (value Is Nothing)) Then
        Return value.ToDataSet()
      End If
      Return Nothing
    End Operator

#End Region

#Region "IService"

    'docs can be found in ModelTable class

    Public Function GetService(Of TService)() As TService Implements ObroFen.Interfaces.IServiceProvider.GetService
      ' CType turns a Nothing result into the default value when TService is a value type.
      Return CType(GetService(GetType(TService)), TService)
    End Function

    ''' <summary>
    ''' Checks run in order: the container itself when serviceType is one of its base types or
    ''' interfaces, then whatever BasedOn returns, then exact-type matches for the relation, table,
    ''' index and value-list collections. Example: asking for IDataEnvironment returns Me.
    ''' serviceType must not be Nothing, since IsAssignableFrom is called on it first.
    ''' </summary>
    Public Function GetService(serviceType As Type) As Object Implements System.IServiceProvider.GetService

      If (serviceType.IsAssignableFrom(Me.GetType)) Then
        Return Me
      ElseIf (serviceType.IsAssignableFrom(BasedOn.GetType)) Then
        Return BasedOn()
      ElseIf (serviceType Is GetType(ModelRelationCollection)) Then
        Return Relations
      ElseIf (serviceType Is GetType(PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList)) Then
        Return Tables
      ElseIf (serviceType Is GetType(IndexContainer)) Then
        Return IndexContainer
      ElseIf (serviceType Is GetType(ValueLists)) Then
        Return ValueLists
      Else
        Return Nothing
      End If

    End Function

#End Region

#Region "CurrencyManagers"

    Dim _defaultCurrencyManager As CurrencyManager

    ''' <summary>
    ''' Lazily built. The root of BasedOn owns one manager over its rows, created under a lock on
    ''' the root; other containers cache the manager the root derives for their own rows, so all
    ''' containers in one tree share a root manager.
    ''' </summary>
    Public ReadOnly Property DefaultCurrencyManager As CurrencyManager Implements ICommonDataInterface.DefaultCurrencyManager
      Get
        If (_defaultCurrencyManager Is Nothing) Then
          Dim root As ModelRowContainer = BasedOn.Root
          SyncLock root
            If (root._defaultCurrencyManager Is Nothing) Then
              root._defaultCurrencyManager = New CurrencyManager(root._rows)
            End If
          End SyncLock
          ' For the root itself, its field was set inside the lock above, so the stored manager is
          ' returned directly.
          If (Not (Me Is root)) Then
            _defaultCurrencyManager = root._defaultCurrencyManager.GetCurrencyManager(_rows)
          End If
        End If

        Return _defaultCurrencyManager
      End Get
    End Property

#End Region

#Region "Load(DataSet)"

    ''' <summary>
    ''' Hook for subclasses; the base returns the dataset unchanged.
    ''' </summary>
    Protected Overridable Function DataSetConvert(result As DataSet) As DataSet
      Return result
    End Function

    ''' <summary>
    ''' A table found under the model table's name is handed to TableBuilder. Otherwise the table
    ''' still goes through a full load and init cycle, so its defaults are set up, the last EndInit
    ''' runs Purge, and Loaded fires, which releases any AwaitLoaded waiter.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Shared Sub Fill(ds As DataSet, mt As ModelTable)
      Dim dt As DataTable = ds.Tables(mt.Name)
      If (Not (dt Is Nothing)) Then
        TableBuilder.Fill(CommonFunctions.SafeCopy(dt), mt, ds)
        Return
      End If
      'at least initialize table defaults for empty tables
      Dim lockTaken As Boolean = False
      Try
        mt.EnterLoading(lockTaken)
        mt.BeginInit()
        mt.EndInit()
      Finally
        ' ExitLoading, and with it the Loaded event, runs only if the lock was acquired; if
        ' EnterLoading fails earlier, the table is not reported as loaded.
        If (lockTaken) Then
          mt.ExitLoading()
        End If
      End Try
    End Sub

    ''' <summary>
    ''' Maps each distinct non-empty name to its position among the kept names, ignoring case.
    ''' Example: {"b", "", "A", "B", "c"} gives b→0, A→1, c→2; the empty entry and the repeated "B"
    ''' are skipped and leave no gaps. Nothing or an empty array gives Nothing, which makes every
    ''' compare value 0.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Shared Function GetOrderBy(tableOrder As String()) As Dictionary(Of String, Integer)
      Dim length As Integer = If(tableOrder Is Nothing, 0, tableOrder.Length)
      If (length = 0) Then
        Return Nothing
      End If

      Dim result As New Dictionary(Of String, Integer)(length, StringComparer.InvariantCultureIgnoreCase)
      For i As Integer = 0 To length - 1
        Dim key As String = tableOrder(i)
        If (Not String.IsNullOrEmpty(key) AndAlso Not result.ContainsKey(key)) Then
          result(key) = result.Count
        End If
      Next

      Return result
    End Function

    ''' <summary>
    ''' Order of work: mark Running, build the child order, copy relation extended properties, then
    ''' invalidate the base table and fill it, followed by its nested children through the Parallel
    ''' helper. Its Done handler marks Stopped. An exception thrown here, outside the helper's work
    ''' items, marks Stopped Or Aborted instead.
    ''' </summary>
    Public Sub Load(ds As DataSet, ParamArray tableOrder() As String)

      Try

        'set the ThreadState to 'Running'
        LoadThreadState = ThreadState.Running

        'prepare lamdas and parallel
        Dim orderBy As Dictionary(Of String, Integer) = GetOrderBy(tableOrder)
        ' Sort key for sibling tables: extension tables get -1 and come first; listed names get
        ' their position; unlisted names get orderBy.Count and follow every listed one. Example
        ' with order {"Orders","Lines"}: an extension table, "Notes" and "Lines" get -1, 2 and 1,
        ' so they sort extension, Lines, Notes.
        Dim compare As Func(Of ModelTable, Integer) =
          Function(mt As ModelTable)
            If (TypeOf mt Is Specialized.ModelTable AndAlso
              DirectCast(mt, Specialized.ModelTable).TableKind = enumTableKind.ExtensionTable) Then
              Return -1
            ElseIf (orderBy Is Nothing) Then
              Return 0
            Else
              Dim item As Integer
              ' Dictionary keys cannot be Nothing, so an unnamed table is looked up as an empty
              ' string, which GetOrderBy never stores, and it sorts with the unlisted tables.
              If (orderBy.TryGetValue(If(mt.Name, String.Empty), item)) Then
                Return item
              Else
                Return orderBy.Count
              End If
            End If
          End Function
        ' Returns an action that fills one table and then schedules each nested child through the
        ' same function. A child's action is created only after its parent's Fill has returned, so
        ' every parent is filled before any of its children.
        Dim compareFunctions As Func(Of ModelTable, Parallel, Action) =
          Function(mt As ModelTable, parallel As Parallel)
            Return Sub()
                     Fill(ds, mt)
                     ' The name breaks ties between equal keys, so without a table order the
                     ' children are handled alphabetically after any extension tables.
                     Dim children() As ModelTable =
                       (From child In mt.NestedChildren
                        Select child
                        Order By compare(child), child.Name).
                        ToArray
                     For Each child As ModelTable In children
                       ' Each child becomes its own work item in the shared helper, scheduled in
                       ' sorted order.
                       parallel.ExecuteParallel(Sub(innerParallel As Parallel) compareFunctions(child, parallel).Invoke())
                     Next
                   End Sub
          End Function

        ' The returned dataset is not used here, so only changes an override makes to ds itself
        ' affect the load.
        DataSetConvert(ds)

        'deserialize 'ExtendedProperties' of relations
        For Each r As DataRelation In ds.Relations
          ' Failures are caught per relation, so one bad relation does not stop the others or the
          ' load. Only relations whose name matches a model relation are copied; string keys
          ' overwrite existing entries and other keys are skipped.
          Try
            Dim rel As ModelRelation = Relations.Relation(r.RelationName)
            If (Not (rel Is Nothing)) Then

              Dim target As ObroFen.Collections.ExtendedPropertiesCollection = rel.ExtendedProperties
              For Each de As DictionaryEntry In r.ExtendedProperties
                If (TypeOf de.Key Is String) Then
                  target(CStr(de.Key)) = de.Value
                End If
              Next

            End If
          Catch
          End Try
        Next

        'load data
        Dim resolveCross As Parallel = If(ApartmentState = System.Threading.ApartmentState.MTA,
                                          New Parallel(False, True),
                                          New Parallel(1, True))
        ' The helper is built with different arguments depending on whether the container's
        ' ApartmentState is MTA. When all work is done, LoadThreadState becomes Stopped together
        ' with the dataset, so listeners can tell which load finished. The Finally resets
        ' ApartmentState to STA even if a listener throws, except for web frontend applications,
        ' where it is left as it is.
        AddHandler resolveCross.Done, Sub(sender As Object, e As Global.System.EventArgs)
                                        Try
                                          LoadThreadState(ds) = ThreadState.Stopped
                                        Finally
                                          'reset ApartmentState
                                          If (Not (Backbone._ApplicationType = enumApplicationType.WebFrontend)) Then
                                            Me.ApartmentState = System.Threading.ApartmentState.STA
                                          End If
                                        End Try
                                      End Sub
        ' The base table is registered with the helper and invalidated before filling, so its
        ' IsLoaded drops to undefined and Invalidated fires before any data arrives.
        Dim bt As ModelTable = Me.BasedOn()
        resolveCross.AddOwner(bt)
        bt.Invalidate()
        ' Starts the recursion at the base table; its nested children are added from inside this
        ' work item.
        resolveCross.ExecuteParallel(Sub(parallel As Parallel) compareFunctions(bt, parallel).Invoke())

      Catch e As Exception
        ' ThreadState is a flags enum: Stopped (16) Or Aborted (256) gives 272, which tells
        ' listeners the load ended because of an exception.
        LoadThreadState(ds) = ThreadState.Stopped Or ThreadState.Aborted
      End Try

    End Sub

    ''' <summary>
    ''' Gets or sets the <see cref="ModelRowContainer.LoadThreadState">LoadThreadState</see> instance.
    ''' </summary>
    Public Property LoadThreadState As ThreadState

      Get
        Return _loadThreadState
      End Get
      Protected Set(value As ThreadState)
        ' Raises only when the value actually changes; the args capture the old value before the
        ' field is overwritten.
        If (Not value = _loadThreadState) Then
          Dim args As New LoadThreadStateChangedEventArgs(_loadThreadState, value)
          _loadThreadState = value
          OnLoadThreadStateChanged(args)
        End If
      End Set

    End Property

    ''' <summary>
    ''' Sets the load thread state for the specified loading source.
    ''' </summary>
    ''' <param name="ds">The <see cref="DataSet">dataset</see> provided to the loading operation</param>
    Protected Overridable WriteOnly Property LoadThreadState(ds As Object) As ThreadState
      Set(value As ThreadState)
        ' Unlike the public setter, this one always raises, even when the value is unchanged, and
        ' attaches the load source to the args. Both setters write the same field.
        Dim args As New LoadThreadStateChangedEventArgs(_loadThreadState, value, ds)
        _loadThreadState = value
        OnLoadThreadStateChanged(args)
      End Set
    End Property

    ''' <summary>
    ''' Friend so only code in this assembly can follow load progress.
    ''' </summary>
    Friend Event LoadThreadStateChanged As EventHandler(Of LoadThreadStateChangedEventArgs)

    Protected Sub OnLoadThreadStateChanged(e As LoadThreadStateChangedEventArgs)
      RaiseEvent LoadThreadStateChanged(Me, e)
    End Sub

    Partial Public Class LoadThreadStateChangedEventArgs
      Inherits ObroFen.ComponentModel.PropertyChangedEventArgs(Of ThreadState)

      ''' <summary>
      ''' Used by the public setter, which has no load source to report.
      ''' </summary>
      Public Sub New(oldThreadState As ThreadState, newThreadState As ThreadState)
        Me.New(oldThreadState, newThreadState, Nothing)
      End Sub

      ''' <summary>
      ''' The source is stored whatever its type, so after a JSON load the member named DataSet
      ''' holds a Source, not a DataSet.
      ''' </summary>
      Public Sub New(oldThreadState As ThreadState, newThreadState As ThreadState, source As Object)
        MyBase.New("LoadThreadState", oldThreadState, newThreadState)
        DataSet = source
      End Sub
    End Class

#End Region

#Region "AddColumn"

    ''' <summary>
    ''' Adds a plain column to this container. Adding it changes the column collection, which clears
    ''' the cached item properties.
    ''' </summary>
    Public Function AddColumn(Of TProperty)(name As String,
                                            defaultValue As TProperty,
                                            ParamArray filters() As ModelColumnFilter _
                                              ) As ModelColumn(Of TProperty)
      Dim result As New ModelColumn(Of TProperty)(name, defaultValue, filters)
      Columns.Add(result)
      Return result
    End Function

    Public Function AddColumn(Of TProperty)(tableName As String,
                                            columnName As String,
                                            defaultValue As TProperty,
                                            ParamArray filters() As ModelColumnFilter _
                                              ) As ModelColumn(Of TProperty, TProperty)
      ' Same value type on both sides, so no converter is passed.
      Return AddColumn(Of TProperty, TProperty)(tableName, columnName, Nothing, defaultValue, filters)
    End Function

    Public Function AddColumn(Of TOuterProperty, TInnerProperty)(tableName As String,
                                                                 columnName As String,
                                                                 converter As IValueConverter(Of TInnerProperty, TOuterProperty),
                                                                 defaultValue As TOuterProperty,
                                                                 ParamArray filters() As ModelColumnFilter _
                                                                   ) As ModelColumn(Of TOuterProperty, TInnerProperty)
      ' The inner column comes from another table in Tables; when that table is not found, Nothing
      ' is passed on as the inner column. The new column's name joins the two names: ("Orders",
      ' "Total") gives "Orders_Total".
      Dim mt As ModelTable = Tables(tableName)
      Dim innerColumn As ModelColumn = If(mt Is Nothing, Nothing, mt.Columns(columnName))
      Dim result As New ModelColumn(Of TOuterProperty, TInnerProperty)(
        String.Concat(tableName, "_", columnName), innerColumn,
        converter, defaultValue, filters)

      Columns.Add(result)
      Return result
    End Function

#End Region

#Region "AddRow"

    ''' <summary>
    ''' Adds a ModelRow of same type to the Rows Collection.
    ''' </summary>
    ''' <param name="row">The ModelRow to add</param>
    ''' <returns>The index of the added row</returns>
    Public Overridable Function AddRow(row As ModelRowBase) As Integer
      ' Rows are added through the shared collection service rather than directly, and the
      ' returned index comes from it.
      Return ModelRowCollection.ModelRowCollectionService.AddRow(_rows, row)
    End Function

#End Region

#Region "ApartmentState"

    ''' <summary>
    ''' Nothing before a property is attached and after Dispose: reads then return Unknown and
    ''' writes are ignored.
    ''' </summary>
    Private _apartmentStateProperty As ModelProperty(Of ApartmentState)

    Public Property ApartmentState As ApartmentState
      Get
        If (_apartmentStateProperty Is Nothing) Then Return System.Threading.ApartmentState.Unknown
        Return _apartmentStateProperty.Current
      End Get
      Set(value As ApartmentState)
        If (Not (_apartmentStateProperty Is Nothing)) Then
          _apartmentStateProperty.Current = value
        End If
      End Set
    End Property

    ''' <summary>
    ''' Exposes the property object itself rather than its value, so other code can observe it or
    ''' attach it elsewhere.
    ''' </summary>
    Private ReadOnly Property IDataEnvironment_ApartmentState As ModelProperty(Of ApartmentState) Implements IDataEnvironment.ApartmentState
      Get
        Return _apartmentStateProperty
      End Get
    End Property

    ''' <summary>
    ''' Moves this container's observer registration from the old property to the new one, so only
    ''' the current property's changes are forwarded. Passing Nothing only detaches, which Dispose
    ''' relies on.
    ''' </summary>
    Private Sub SetApartmentStateProperty(apartmentStateProperty As ModelProperty(Of ApartmentState))
      If (Not (_apartmentStateProperty Is Nothing)) Then
        _apartmentStateProperty.RemoveObserver(Me)
      End If
      _apartmentStateProperty = apartmentStateProperty
      If (Not (apartmentStateProperty Is Nothing)) Then
        apartmentStateProperty.AddObserver(Me)
      End If
    End Sub

#End Region

#Region "AwaitLoaded(ModelRowContainer)"

    ''' <summary>
    ''' Returns at once for Nothing or an already loaded container. Otherwise it blocks until Loaded
    ''' or the timeout, and reports neither, so callers check IsLoaded afterwards. The replay in the
    ''' Loaded AddHandler covers a load that finishes between the check and the subscription.
    ''' </summary>
    <IgnoreSyncLockChecker()>
    Public Shared Sub AwaitLoaded(container As ModelRowContainer, timeout As TimeSpan)
      If (container Is Nothing OrElse container._isLoaded = enumTriState.True) Then
        Return
      End If

      ' A manual-reset handle stays signaled once set, so a Set that comes before WaitOne still
      ' lets the wait return.
      Dim handle As EventWaitHandle = New EventWaitHandle(False, EventResetMode.ManualReset)
      Dim sync As New Object

      Dim waitForLoading As EventHandler =
        Sub(sender As Object, e As Global.System.EventArgs)
          SyncLock sync
            ' A Loaded raised after the Finally below finds the handle cleared under the same lock
            ' and does nothing, instead of touching a disposed handle.
            If (Not (handle Is Nothing)) Then
              handle.Set()
            End If
          End SyncLock
        End Sub

      Try
        AddHandler container.Loaded, waitForLoading
        ' The return value is ignored, so a timeout and a completed load both continue the same
        ' way.
        handle.WaitOne(timeout)
        RemoveHandler container.Loaded, waitForLoading
      Finally
        SyncLock sync
          handle.Dispose()
          handle = Nothing
        End SyncLock
      End Try
    End Sub

#End Region

#Region "Children"

    ''' <summary>
    ''' Asks the relation collection on every access, so the result reflects the current relations.
    ''' </summary>
    Public ReadOnly Property Children As ModelRowContainer()
      Get
        Return Relations.ChildContainers(Me)
      End Get
    End Property

#End Region

#Region "Columns"

    ''' <summary>
    ''' Declared WithEvents so the Handles clause below follows whatever collection is assigned to
    ''' this field.
    ''' </summary>
    Friend WithEvents _columns As ModelColumnCollection(Of ModelColumn)

    Public ReadOnly Property Columns As ModelColumnCollection(Of ModelColumn)
      Get
        Return _columns
      End Get
    End Property

    ''' <summary>
    ''' Routes the collection's own event to the overridable observer method, so both the event and
    ''' the observer path clear the item-property cache.
    ''' </summary>
    Private Sub _columns_CollectionChanged(sender As Object, e As NotifyCollectionChangedEventArgs) Handles _columns.CollectionChanged
      ColumnCollectionChanged(sender, e)
    End Sub


#End Region

#Region "DataEnvironment"

    Public ReadOnly Property DataEnvironment As IDataEnvironment
      Get
        Return _dataEnvironment
      End Get
    End Property

#End Region

#Region "ExendedProperties"

    ''' <summary>
    ''' A new wrapper is created on every access, so two reads are never the same object; it wraps
    ''' this container.
    ''' </summary>
    Public ReadOnly Property ExtendedProperties As ExtendedPropertiesCollection
      Get
        Return New ExtendedPropertiesCollection(Me)
      End Get
    End Property

#End Region

#Region "FindRow"

    ''' <summary>
    ''' Needs a primary key column and a non-Nothing key; otherwise Nothing. The unique index is
    ''' picked by row state, so by default only current rows are searched, and the null-conditional
    ''' gives Nothing when no such index exists.
    ''' </summary>
    Public Function Find(pKey As String, Optional rowState As DataViewRowState = DataViewRowState.CurrentRows) As ModelRowBase
      If (PrimaryKeyColumn Is Nothing OrElse pKey Is Nothing) Then
        Return Nothing
      Else
        Return IndexContainer.GetUniqueIndex(rowState, PrimaryKeyColumn)?(pKey)
      End If
    End Function

#End Region

#Region "FindRelation"

    ''' <summary>
    ''' This container is the parent side of the relation looked up.
    ''' </summary>
    Public Function FindChildRelation(child As ModelRowContainer) As ModelRelation
      Return Relations.FindRelation(Me, child)
    End Function

    ''' <summary>
    ''' This container is the child side of the relation looked up.
    ''' </summary>
    Public Function FindParentRelation(parent As ModelRowContainer) As ModelRelation
      Return Relations.FindRelation(parent, Me)
    End Function

#End Region

#Region "GetKeyColumn"

    ''' <summary>
    ''' Order of preference: "ID" marked KEY, the primary key marked KEY, "PKEY" marked KEY, then
    ''' the first column marked KEY. Otherwise it falls back to "ID", the primary key, "PKEY" and
    ''' finally the first column, so it returns Nothing only when there are no columns. The
    ''' ColFunction comparison is ordinal and a missing value never matches. Example: PKEY (primary
    ''' key, unmarked), ID (unmarked) and Code (KEY) give Code; without Code's mark, ID.
    ''' </summary>
    Public Overridable Function GetIdColumn() As ModelColumn
      If (_columns.Count = 0) Then
        Return Nothing
      End If
      Dim result As ModelColumn = _columns("ID")
      If (String.Equals(CStr(result?.ExtendedProperties("ColFunction")), "KEY")) Then
        Return result
      ElseIf (String.Equals(CStr(_columns.PKeyColumn?.ExtendedProperties("ColFunction")), "KEY")) Then
        Return _columns.PKeyColumn
      Else
        Dim pKeyColumn As ModelColumn = _columns("PKEY")
        If (String.Equals(CStr(pKeyColumn?.ExtendedProperties("ColFunction")), "KEY")) Then
          Return pKeyColumn
        Else
          For Each c As ModelColumn In _columns
            If (String.Equals(CStr(c.ExtendedProperties("ColFunction")), "KEY")) Then
              Return c
            End If
          Next
        End If
        Return If(If(If(result, _columns.PKeyColumn), pKeyColumn), _columns(0))
      End If
    End Function

    ''' <summary>
    ''' Unlike GetIdColumn, the primary key wins whether or not it is marked, and when nothing
    ''' matches the result is Nothing rather than the first column. Example: for PKEY (primary key),
    ''' ID and Code (KEY) this returns PKEY.
    ''' </summary>
    Public Overridable Function GetKeyColumn() As ModelColumn
      If (_columns.Count = 0) Then
        Return Nothing
      End If
      If (Not (_columns.PKeyColumn Is Nothing)) Then
        Return _columns.PKeyColumn
      End If

      For Each c As ModelColumn In _columns
        If (String.Equals(CStr(c.ExtendedProperties("ColFunction")), "KEY")) Then
          Return c
        End If
      Next

      ' The fallback names are tried in array order: PKEY, then ID, then ¤RowIdentifier.
      Dim names() As String = GetDefaultKeyColumnNames()
      For i As Integer = 0 To names.Length - 1
        Dim column As ModelColumn = _columns(names(i))
        If (Not column Is Nothing) Then
          Return column
        End If
      Next

      Return Nothing
    End Function

    ''' <summary>
    ''' The same array instance goes to every caller, so writing into it changes the fallback names
    ''' for all containers.
    ''' </summary>
    Private Shared ReadOnly _defaultKeyColumnNames As String() = {"PKEY", "ID", "¤RowIdentifier"}

    ''' <summary>
    ''' Subclasses override this to change the fallback names GetKeyColumn tries.
    ''' </summary>
    Protected Overridable Function GetDefaultKeyColumnNames() As String()
      Return _defaultKeyColumnNames
    End Function

#End Region

#Region "IndexContainer"

    Public ReadOnly Property IndexContainer As IndexContainer Implements IDataEnvironment.IndexContainer
      Get
        Return _indexContainer
      End Get
    End Property

#End Region

#Region "InsertRow"

    ''' <summary>
    ''' Inserts through the shared collection service, which receives the target index.
    ''' </summary>
    Public Overridable Sub InsertRow(row As ModelRowBase, insertAt As Integer)
      'add row
      ModelRowCollection.ModelRowCollectionService.InsertRow(_rows, row, insertAt)

    End Sub

#End Region

#Region "IsLogicalChild...(...)"

    ''' <summary>
    ''' Strict: the container itself does not count. For a chain where A is B's logical parent and B
    ''' is C's, C.IsLogicalChildFrom(A) is True, but A.IsLogicalChildFrom(A) is False.
    ''' </summary>
    Public ReadOnly Property IsLogicalChildFrom(ancestor As ModelTable) As Boolean
      Get
        Return Not LogicalParent Is Nothing AndAlso LogicalParent.IsLogicalChildOrSameFrom(ancestor)
      End Get
    End Property

    ''' <summary>
    ''' Recurses up LogicalParent until it reaches the candidate or a container with no parent.
    ''' </summary>
    Public ReadOnly Property IsLogicalChildOrSameFrom(ancestorOrSame As ModelRowContainer) As Boolean
      Get
        Return ancestorOrSame Is Me OrElse
               (Not (LogicalParent Is Nothing) AndAlso LogicalParent.IsLogicalChildOrSameFrom(ancestorOrSame))
      End Get
    End Property

    ''' <summary>
    ''' Strict, like IsLogicalChildFrom, but follows nested relations through NestedIn rather than
    ''' logical parents.
    ''' </summary>
    Public ReadOnly Property IsNestedIn(ancestor As ModelTable) As Boolean
      Get
        Dim nestedInTable As ModelRowContainer = NestedIn
        Return Not nestedInTable Is Nothing AndAlso nestedInTable.IsNestedInOrSame(ancestor)
      End Get
    End Property

    ''' <summary>
    ''' Each level asks the relation collection again, so the result follows the current nested
    ''' relations.
    ''' </summary>
    Public ReadOnly Property IsNestedInOrSame(ancestorOrSame As ModelRowContainer) As Boolean
      Get
        If (ancestorOrSame Is Me) Then
          Return True
        Else
          Dim nestedInTable As ModelRowContainer = NestedIn
          Return Not (nestedInTable Is Nothing) AndAlso nestedInTable.IsNestedInOrSame(ancestorOrSame)
        End If
      End Get
    End Property

#End Region

#Region "LogicalParent"

    Public ReadOnly Property LogicalParent As ModelTable
      Get
        Return _logicalParent
      End Get
    End Property

#End Region

#Region "MetadataTables"

    Public ReadOnly Property MetadataTables As PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList
      Get
        Return _metadataTables
      End Get
    End Property

#End Region

#Region "Name"

    Public Property Name As String
      Get
        Return _name
      End Get
      Set(value As String)
        _name = value
      End Set
    End Property

#End Region

#Region "NestedIn(Relation)"

    ''' <summary>
    ''' Same value as ParentContainer; both ask the relation collection each time.
    ''' </summary>
    Public ReadOnly Property NestedIn As ModelRowContainer
      Get
        Return Relations.NestedIn(Me)
      End Get
    End Property

    Public ReadOnly Property NestedInRelation As ModelRelation Implements IRowContainer.NestedInRelation
      Get
        Return Relations.NestedInRelation(Me)
      End Get
    End Property

    ''' <summary>
    ''' Same lookup as NestedIn, exposed through the row-container interface.
    ''' </summary>
    Public ReadOnly Property ParentContainer As ModelRowContainer Implements IRowContainer.ParentContainer
      Get
        Return Relations.NestedIn(Me)
      End Get
    End Property

#End Region

#Region "PrimaryKeyColumn"

    ''' <summary>
    ''' Can be Nothing; Find returns Nothing in that case.
    ''' </summary>
    Public ReadOnly Property PrimaryKeyColumn As ModelColumn
      Get
        Return _columns.PKeyColumn
      End Get
    End Property

#End Region

#Region "Relations"

    Public ReadOnly Property Relations As ModelRelationCollection
      Get
        Return _relations
      End Get
    End Property

#End Region

#Region "Root"

    ''' <summary>
    ''' Climbs logical parents; a container with no logical parent is its own root.
    ''' </summary>
    Public ReadOnly Property Root As ModelRowContainer
      Get
        If (Not (_logicalParent Is Nothing)) Then
          Return _logicalParent.Root
        End If
        Return Me
      End Get
    End Property

#End Region

#Region "SetDefaultPropertyChangedHandler"

    ''' <summary>
    ''' Empty hook for subclasses.
    ''' </summary>
    Protected Overridable Sub SetDefaultPropertyChangedHandler(container As ModelRowContainer)
    End Sub

#End Region

#Region "SupportedMULIds"

    Public ReadOnly Property SupportedMULIds As MULIdCollection
      Get
        Return _supportedMULIds
      End Get
    End Property

#End Region

#Region "SynchronousInvoke"

    ''' <summary>
    ''' Invokes the specified action and provides a thread save way to execute external actions against the current instance.
    ''' </summary>
    ''' <param name="action">The action to invoke.</param>
    Public Sub SynchronousInvoke(action As Action)
      ' The lock object is the row collection itself, not the WriteSyncObject that EnterLoading
      ' takes. Exceptions from the action propagate, and SyncLock still releases the lock.
      SyncLock _rows
        action()
      End SyncLock
    End Sub

    ''' <summary>
    ''' Invokes the specified action and provides a thread save way to execute external actions against the current instance.
    ''' </summary>
    ''' <typeparam name="TArgument">The specific type of the argument.</typeparam>
    ''' <param name="action">The action to invoke.</param>
    ''' <param name="argument">The action argument.</param>
    Public Sub SynchronousInvoke(Of TArgument)(action As Action(Of TArgument), argument As TArgument)
      ' Same lock as the other overloads; the argument is passed through unchanged.
      SyncLock _rows
        action(argument)
      End SyncLock
    End Sub

    ''' <summary>
    ''' Invokes the specified action and provides a thread save way to execute external actions against the row container.
    ''' </summary>
    ''' <typeparam name="TResult">The specific type of the return value.</typeparam>
    ''' <param name="action">The action to invoke.</param>
    ''' <returns>A TResult instance as returned by action.</returns>
    Public Function SynchronousInvoke(Of TResult)(action As Func(Of TResult)) As TResult
      ' The result is returned from inside the lock; SyncLock releases it on the way out.
      SyncLock _rows
        Return action()
      End SyncLock
    End Function

    ''' <summary>
    ''' Invokes the specified action and provides a thread save way to execute external actions against the row container.
    ''' </summary>
    ''' <typeparam name="TArgument">The specific type of the argument.</typeparam>
    ''' <typeparam name="TResult">The specific type of the return value.</typeparam>
    ''' <param name="action">The action to invoke.</param>
    ''' <param name="argument">The action argument.</param>
    ''' <returns>A TResult instance as returned by action.</returns>
    Public Function SynchronousInvoke(Of TArgument, TResult)(
      action As Func(Of TArgument, TResult),
      argument As TArgument
      ) As TResult
      ' Combines the argument and result forms under the same row-collection lock.
      SyncLock _rows
        Return action(argument)
      End SyncLock
    End Function

#End Region

#Region "Tables"

    Public ReadOnly Property Tables As PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList
      Get
        Return _tables
      End Get
    End Property

#End Region

#Region "ToDataSet"


    ''' <summary>
    ''' Uses the default converter, which adds no constraint columns.
    ''' </summary>
    Public Overridable Function ToDataSet() As DataSet
      Return ToDataSet(ToDataTableConverter.Default)
    End Function

    ''' <summary>
    ''' Constraints are switched off while tables and nested relations are added, then restored. If
    ''' restoring throws because the data breaks a constraint, the error is swallowed and the
    ''' dataset is returned with EnforceConstraints still False.
    ''' </summary>
    Public Overridable Function ToDataSet(converter As ToDataTableConverter) _
    As DataSet
      Dim result As New DataSet
      'add tables (one table per container child table)
      Dim bt As ModelTable = BasedOn()
      Dim enforceConstraints As Boolean = result.EnforceConstraints
      result.EnforceConstraints = False

      If (Not (bt Is Nothing)) Then
        ' Exports the base table and, recursively, every nested child table in full.
        ToDataTable(result, bt, converter)
      End If

      Try
        result.EnforceConstraints = enforceConstraints
      Catch
      End Try

      Return result
    End Function

    ''' <summary>
    ''' Exports the given rows and, through nested relations, only their related child rows.
    ''' </summary>
    Public Shared Function ToDataSet(ParamArray rows() As ModelRowBase) As DataSet
      Return ToDataSet(ToDataTableConverter.Default, rows)
    End Function

    ''' <summary>
    ''' Every non-Nothing row must resolve through BasedOn to the same table, or ArgumentException
    ''' is thrown; Nothing entries are skipped. If all entries are Nothing, "No row defined." is
    ''' thrown. A Nothing or empty array returns an empty dataset.
    ''' </summary>
    Public Shared Function ToDataSet(converter As ToDataTableConverter, ParamArray rows() As ModelRowBase) _
    As DataSet
      Dim result As New DataSet
      'add tables (one table per container child table)
      Dim enforceConstraints As Boolean = result.EnforceConstraints

      Dim length As Integer = If(rows Is Nothing, 0, rows.Length)
      If (length <> 0) Then
        Dim mt As ModelTable = Nothing
        Dim list As New List(Of ModelRowBase)(length)
        ' Constraints are switched off only when there are rows to export.
        result.EnforceConstraints = False
        For i As Integer = 0 To length - 1
          Dim row As ModelRowBase = rows(i)
          If (Not (row Is Nothing)) Then
            Dim baseRow As ModelRow = row.BasedOn()
            If (mt Is Nothing) Then
              mt = baseRow.Table
            ElseIf (Not (mt Is baseRow.Table)) Then
              Throw New ArgumentException("Multiple tables referenced.", "rawRows")
            End If
            list.Add(baseRow)
          End If
        Next
        If (list.Count = 0) Then
          Throw New ArgumentException("No row defined.", "rawRows")
        End If

        ToDataTable(result, converter, mt, list)

      End If

      Try
        result.EnforceConstraints = enforceConstraints
      Catch
      End Try

      Return result
    End Function

    ''' <summary>
    ''' Adds this table, then recurses into each nested child relation from this container's
    ''' relation collection and links the tables with a nested DataRelation. Non-nested relations
    ''' are skipped.
    ''' </summary>
    Private Function ToDataTable(
      ds As DataSet,
      mt As ModelTable,
      converter As ToDataTableConverter
      ) As DataTable
      Dim result As DataTable = mt.ToDataTable(converter)
      ds.Tables.Add(result)
      Dim relations() As ModelRelation = Me.Relations.ChildRelations(mt)
      For i As Integer = 0 To relations.Length - 1
        Dim rel As ModelRelation = relations(i)
        If (rel.Nested) Then
          Dim dtChild As DataTable = ToDataTable(ds, rel.ChildTable, converter)
          If (Not (dtChild Is Nothing)) Then
            ' The True argument creates a unique key on the parent column and a foreign key on the
            ' child; EnforceConstraints is still off, so any violation only shows when ToDataSet
            ' restores it.
            ds.Relations.Add(New DataRelation(rel.Name,
                                              result.Columns(rel.ParentColumn.Name),
                                              dtChild.Columns(rel.ChildColumn.Name),
                                              True) With {.Nested = True}
                            )
          End If
        End If
      Next

      Return result
    End Function
    ''' <summary>
    ''' Filtered recursion: only child rows whose key matches one of the given rows' parent values
    ''' are exported. Example: parents with keys 1 and 2 and children keyed 1, 1 and 3 export the
    ''' two children keyed 1; the one keyed 3 is left out.
    ''' </summary>
    Private Shared Function ToDataTable(ds As DataSet, converter As ToDataTableConverter,
                                        mt As ModelTable, rows As IEnumerable) As DataTable
      Dim result As DataTable = converter.ToDataTable(mt, rows)
      ds.Tables.Add(result)
      ' The table's own relation collection is used here, since this is a shared method with no
      ' container instance.
      Dim relations() As ModelRelation = mt.Relations.ChildRelations(mt)
      For i As Integer = 0 To relations.Length - 1
        Dim rel As ModelRelation = relations(i)
        If (rel.Nested) Then

          Dim childRows As New List(Of ModelRowBase)

          ' Child rows are grouped once by their child-column value, and the factory supplies the
          ' list for a value seen for the first time, so each parent lookup is a dictionary hit
          ' rather than a scan.
          Dim childRowDict As New AllowNullDictionary(Of Object, List(Of ModelRowBase))(Function(currentObject As Object) New List(Of ModelRowBase))
          For Each childRow As ModelRowBase In rel.ChildTable._rows
            childRowDict(childRow(rel.ChildColumn, DataRowVersion.Default)).Add(childRow)
          Next

          For Each row As ModelRowBase In rows
            childRows.AddRange(childRowDict(row(rel.ParentColumn, DataRowVersion.Default)))
          Next

          ' With no matching child rows, neither the child table nor the relation is added, and
          ' the recursion stops on that branch.
          If (childRows.Count > 0) Then
            Dim dtChild As DataTable = ToDataTable(ds, converter, rel.ChildTable, childRows)
            If (Not (dtChild Is Nothing)) Then
              ds.Relations.Add(New DataRelation(rel.Name,
                                                result.Columns(rel.ParentColumn.Name),
                                                dtChild.Columns(rel.ChildColumn.Name),
                                                True) With {.Nested = True}
                              )
            End If
          End If
        End If
      Next

      Return result
    End Function

    ''' <summary>
    ''' Exports all rows of this container with the default converter, without nested tables.
    ''' </summary>
    Public Overridable Function ToDataTable() As DataTable
      Return ToDataTableConverter.Default.ToDataTable(Me)
    End Function

    Public Overridable Function ToDataTable(converter As ToDataTableConverter) _
    As DataTable
      Return converter.ToDataTable(Me)
    End Function

#Region "inner classes"

    ''' <summary>
    ''' The private constructor limits instances to the two shared fields here and the nested
    ''' subclass.
    ''' </summary>
    Public Class ToDataTableConverter
      Private Sub New()
        'do nothing
      End Sub

      Public Shared ReadOnly IncludeConstraints As ToDataTableConverter = New IncludeConstraintsToDataTableConverter

      Public Shared ReadOnly [Default] As New ToDataTableConverter

      ''' <summary>
      ''' Changes the array in place: True becomes -1, False becomes 0, and no value becomes DBNull.
      ''' Example: {True, "x", Nothing} with indexes {0, 2} becomes {-1, "x", DBNull}.
      ''' </summary>
      <MethodImpl(MethodImplOptions.AggressiveInlining)>
      Private Shared Function ConvertNullableBooleanEntries(itemArray() As Object,
                                                            nullableBooleanColumnIndexes As ArrayBufferStruct(Of Integer)
        ) As Object()
        For i As Integer = 0 To nullableBooleanColumnIndexes.Count - 1
          Dim index As Integer = nullableBooleanColumnIndexes.Items(i)
          Dim nbValue As Boolean? = CType(itemArray(index), Boolean?)
          If nbValue.HasValue Then
            itemArray(index) = If(nbValue.Value, -1, 0)
          Else
            itemArray(index) = DBNull.Value
          End If
        Next
        Return itemArray
      End Function

      ''' <summary>
      ''' Creates one DataColumn per model column, in order, and returns the positions of nullable
      ''' Boolean columns, which are stored as Integer. A primary key column becomes the table's
      ''' key; if several are marked, the last one wins. Extended properties are copied to each
      ''' column, and a ¤RowIdentifier column is added at the end when missing.
      ''' </summary>
      Protected Overridable Function CreateColumns(container As ModelRowContainer,
                                                   dt As DataTable) As ArrayBufferStruct(Of Integer)
        Dim result As New ArrayBufferStruct(Of Integer)
        Dim index As Integer = 0
        For Each mc As ModelColumn In container.Columns
          Dim type As Type = mc.PropertyType

          'treat Nullable(Of Boolean)
          Dim column As DataColumn
          If (type Is GetType(Boolean?)) Then
            column = New DataColumn(mc.Name, GetType(Integer))
            result.Add(index)
          Else
            column = New DataColumn(mc.Name, type)
          End If
          dt.Columns.Add(column)
          If (mc.IsPKey) Then
            dt.PrimaryKey = {column}
          End If

          For Each de As KeyValuePair(Of String, Object) In mc.ExtendedProperties
            column.ExtendedProperties.Add(de.Key, de.Value)
          Next


          index += 1
        Next

        If (dt.Columns("¤RowIdentifier") Is Nothing) Then
          ' Added by name only, so it gets DataColumn's default type, String.
          dt.Columns.Add("¤RowIdentifier")
        End If

        Return result
      End Function

      ''' <summary>
      ''' For modified rows the original values are loaded first; ToDataTable then writes the
      ''' current values over them so the DataRow keeps both versions.
      ''' </summary>
      Protected Overridable Function StreamOut(row As ModelRowBase) As Object()
        If (row.State = DataRowState.Modified) Then
          Return row.StreamOut(DataRowVersion.Original)
        Else
          Return row.StreamOut
        End If
      End Function

      Public Function ToDataTable(container As ModelRowContainer) As DataTable
        Return ToDataTable(container, container._rows)
      End Function

      ''' <summary>
      ''' Every row is first loaded as Added and then given its real state. Deleted rows are
      ''' accepted and deleted, so their values stay readable as Original. Modified rows are
      ''' accepted with their original values and then overwritten with current ones. Unchanged rows
      ''' are accepted, and Added rows are left as they are. Example: Price originally 10, now 12,
      ''' gives Original 10, Current 12, state Modified.
      ''' </summary>
      Public Function ToDataTable(container As ModelRowContainer, rows As IEnumerable) As DataTable
        Dim result As New DataTable(container.Name)
        For Each de As KeyValuePair(Of String, Object) In container.ExtendedProperties
          result.ExtendedProperties.Add(de.Key, de.Value)
        Next
        Dim columnIndexes As ArrayBufferStruct(Of Integer) = CreateColumns(container, result)
        ' BeginLoadData turns off notifications, index maintenance and constraints until
        ' EndLoadData.
        result.BeginLoadData()
        If (columnIndexes.Count <> 0) Then
          'has columns with type Nullable(Of Boolean)

          For Each row As ModelRowBase In rows

            Dim dataRow As DataRow = result.LoadDataRow(ConvertNullableBooleanEntries(StreamOut(row),
                                                                                      columnIndexes),
                                                        False)
            ' Written before the state is fixed, so a deleted row still carries its identifier in
            ' the Original version.
            dataRow("¤RowIdentifier") = row.ObjectIdentifier
            'set Row State
            Select Case (row.State)
              Case DataRowState.Deleted
                dataRow.AcceptChanges()
                dataRow.Delete()
              Case DataRowState.Modified
                ' Values are assigned by position and cover only the streamed columns, so the
                ' identifier written above is kept.
                Dim values() As Object = ConvertNullableBooleanEntries(row.StreamOut, columnIndexes)
                dataRow.AcceptChanges()
                For j As Integer = 0 To values.Length - 1
                  dataRow(j) = values(j)
                Next
              Case DataRowState.Unchanged
                dataRow.AcceptChanges()
            End Select


          Next

        Else
          'has no columns with type Nullable(Of Boolean)

          For Each row As ModelRowBase In rows

            ' Same as the branch above, without the nullable Boolean conversion.
            Dim dataRow As DataRow = result.LoadDataRow(StreamOut(row), False)
            dataRow("¤RowIdentifier") = row.ObjectIdentifier
            'set Row State
            Select Case (row.State)
              Case DataRowState.Deleted
                dataRow.AcceptChanges()
                dataRow.Delete()
              ' Only the streamed positions are overwritten, so the identifier column keeps its
              ' value.
              Case DataRowState.Modified
                Dim values() As Object = row.StreamOut
                dataRow.AcceptChanges()
                For j As Integer = 0 To values.Length - 1
                  dataRow(j) = values(j)
                Next
              Case DataRowState.Unchanged
                dataRow.AcceptChanges()
            End Select


          Next

        End If

        ' EndLoadData can throw when the loaded rows break a constraint; that is swallowed and the
        ' table is returned as loaded.
        Try
          result.EndLoadData()
        Catch
        End Try

        Return result
      End Function

      ''' <summary>
      ''' Adds a "¶" column for each row's own constraints and a "¶" plus table name column for each
      ''' child table with constraints, and fills them from StreamOut.
      ''' </summary>
      Private Class IncludeConstraintsToDataTableConverter
        Inherits ToDataTableConverter

        Protected Overrides Function CreateColumns(container As ModelRowContainer, dt As DataTable) As ArrayBufferStruct(Of Integer)
          Dim columnIndexes As ArrayBufferStruct(Of Integer) = MyBase.CreateColumns(container, dt)
          Dim bt As ModelTable = container.BasedOn
          ' The key order fixes the order of the ¶ columns. The same array is saved for StreamOut,
          ' so its values line up with these columns.
          Dim childTableNames() As String = bt.Constraints.Keys.ToArray
          dt.Columns.Add("¶", GetType(Integer))
          ' StreamOut looks this entry up through the row container's BasedOn; a row with no entry
          ' gets only the row-constraint value.
          _columnOrChildTableNames(bt) = childTableNames
          For i As Integer = 0 To childTableNames.Length - 1
            dt.Columns.Add("¶" & childTableNames(i), GetType(Integer))
          Next
          Return columnIndexes
        End Function

        Protected Overrides Function StreamOut(row As ModelRowBase) As Object()
          Dim bt As ModelTable = CType(row.Container, ModelTable)
          Dim baseColumnsCount As Integer = bt._columns.Count
          Dim colIndexes() As String = Nothing
          If (Not _columnOrChildTableNames.TryGetValue(bt.BasedOn, colIndexes)) Then
            colIndexes = _emptyColumnOrChildTableNames
          End If
          Dim colIndexesLength As Integer = colIndexes.Length
          ' A VB array declared with upper bound n has n + 1 slots, and the extra slot holds
          ' RowConstraints. For 3 columns, one of them ¤RowIdentifier, and 2 child table names this
          ' gives 6 slots: 0 to 2 for values, 3 for the row constraints, and 4 and 5 for the child
          ' constraints in ¶ column order. An appended ¤RowIdentifier column takes one more slot
          ' before the row constraints.
          Dim rowIdentifierOffset As Integer = If(bt._columns("¤RowIdentifier") Is Nothing, 1, 0)
          Dim tempResult(baseColumnsCount + rowIdentifierOffset + colIndexesLength) As Object
          If (baseColumnsCount <> 0) Then
            ' The base StreamOut already chooses original values for modified rows; only the model
            ' columns are copied, and the ¤RowIdentifier slot stays empty here because ToDataTable
            ' fills it by name.
            Array.Copy(MyBase.StreamOut(row), tempResult, baseColumnsCount)
          End If
          ' Converted to Integer to match the Integer type of the ¶ columns.
          tempResult(baseColumnsCount + rowIdentifierOffset) = CInt(row.RowConstraints)
          For i As Integer = 1 To colIndexesLength
            tempResult(baseColumnsCount + rowIdentifierOffset + i) = CInt(row.ChildRowConstraints(colIndexes(i - 1)))
          Next
          Return tempResult
        End Function

        Private Shared ReadOnly _emptyColumnOrChildTableNames() As String = {}
        ''' <summary>
        ''' One dictionary per converter instance. The shared IncludeConstraints instance is used by
        ''' every export, so entries persist across exports and each CreateColumns call overwrites
        ''' its table's entry.
        ''' </summary>
        Private ReadOnly _columnOrChildTableNames As New Dictionary(Of ModelRowContainer, String())
      End Class


    End Class


#End Region

#End Region

#Region "ToString"

    ''' <summary>
    ''' Uses the runtime type name, for example "ModelTable[Orders; RowCount:5]" for a table named
    ''' Orders with five rows.
    ''' </summary>
    Public Overrides Function ToString() As String
      Return String.Concat(
                    Me.GetType().Name,
                    "[", _name, "; RowCount:", CType(_rows.Count, String), "]"
                        )
    End Function

#End Region

#Region "ValueLists"

    Public ReadOnly Property ValueLists As ValueLists
      Get
        Return _valueLists
      End Get
    End Property

    ''' <summary>
    ''' Looks up the column by name and passes it to the shared value-list helper.
    ''' </summary>
    Protected NotOverridable Overrides Function ValueListDefinition(columnName As String) As String
      Return CommonFunctions.ValueListDefinition(_columns(columnName))
    End Function

#End Region

#Region "MSJON"

    ''' <summary>
    ''' Hook for subclasses; the base returns the source unchanged, and the JSON Load uses the
    ''' returned value.
    ''' </summary>
    Protected Overridable Function SourceConvert(result As Source) As Source
      Return result
    End Function

    ''' <summary>
    ''' Mirrors the DataSet Fill: a table found under the model name is filled through
    ''' JsonTableBuilder with its Copy; a missing table still goes through the full load and init
    ''' cycle so Loaded fires.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Shared Sub Fill(source As Source, mt As ModelTable)
      Dim t As Table = source(mt.Name)
      If (Not (t Is Nothing)) Then
        JsonTableBuilder.Fill(t.Copy, mt, source)
        Return
      End If
      'at least initialize table defaults for empty tables
      Dim lockTaken As Boolean = False
      Try
        mt.EnterLoading(lockTaken)
        mt.BeginInit()
        mt.EndInit()
      Finally
        If (lockTaken) Then
          mt.ExitLoading()
        End If
      End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as the DataSet Load: mark Running, order the children, copy relation
    ''' properties, then fill through the Parallel helper. It reads a Source instead and uses the
    ''' result of SourceConvert.
    ''' </summary>
    Public Sub Load(source As Source, ParamArray tableOrder() As String)

      Try

        'set the ThreadState to 'Running'
        LoadThreadState = ThreadState.Running

        'prepare lamdas and parallel
        Dim orderBy As Dictionary(Of String, Integer) = GetOrderBy(tableOrder)
        ' Same ordering as the DataSet load: extension tables first, then listed names by
        ' position, then unlisted names, with ties broken by name.
        Dim compare As Func(Of ModelTable, Integer) =
          Function(mt As ModelTable)
            If (TypeOf mt Is Specialized.ModelTable AndAlso
              DirectCast(mt, Specialized.ModelTable).TableKind = enumTableKind.ExtensionTable) Then
              Return -1
            ElseIf (orderBy Is Nothing) Then
              Return 0
            Else
              Dim item As Integer
              If (orderBy.TryGetValue(If(mt.Name, String.Empty), item)) Then
                Return item
              Else
                Return orderBy.Count
              End If
            End If
          End Function
        ' Each table is filled before its nested children are scheduled, exactly as in the DataSet
        ' version.
        Dim compareFunctions As Func(Of ModelTable, Parallel, Action) =
          Function(mt As ModelTable, parallel As Parallel)
            Return Sub()
                     Fill(source, mt)
                     Dim children() As ModelTable =
                       (From child In mt.NestedChildren
                        Select child
                        Order By compare(child), child.Name).
                        ToArray
                     For Each child As ModelTable In children
                       parallel.ExecuteParallel(Sub(innerParallel As Parallel) compareFunctions(child, parallel).Invoke())
                     Next
                   End Sub
          End Function

        source = SourceConvert(source)

        'deserialize 'ExtendedProperties' of relations
        For Each r In source.Relations
          ' Caught per relation, so a failing relation does not stop the others or the load.
          Try

            Dim rel As ModelRelation = Relations.Relation(r.RelationName)
            If (Not (rel Is Nothing)) Then

              Dim target As ObroFen.Collections.ExtendedPropertiesCollection = rel.ExtendedProperties
              For Each de As DictionaryEntry In r.ExtendedProperties
                If (TypeOf de.Key Is String) Then
                  target(CStr(de.Key)) = de.Value
                End If
              Next

            End If
          Catch
          End Try
        Next

        'load data
        Dim resolveCross As Parallel = If(ApartmentState = System.Threading.ApartmentState.MTA,
                                          New Parallel(False, True),
                                          New Parallel(1, True))
        ' Stopped is reported with the source, and the Finally resets ApartmentState to STA except
        ' for web frontend applications.
        AddHandler resolveCross.Done, Sub(sender As Object, e As Global.System.EventArgs)
                                        Try
                                          LoadThreadState(source) = ThreadState.Stopped
                                        Finally
                                          'reset ApartmentState
                                          If (Not (Backbone._ApplicationType = enumApplicationType.WebFrontend)) Then
                                            Me.ApartmentState = System.Threading.ApartmentState.STA
                                          End If
                                        End Try
                                      End Sub
        ' The base table is invalidated before filling so its IsLoaded drops to undefined first.
        Dim bt As ModelTable = Me.BasedOn()
        resolveCross.AddOwner(bt)
        bt.Invalidate()
        resolveCross.ExecuteParallel(Sub(parallel As Parallel) compareFunctions(bt, parallel).Invoke())

      Catch e As Exception
        ' Stopped Or Aborted (272) marks a load that ended because of an exception.
        LoadThreadState(source) = ThreadState.Stopped Or ThreadState.Aborted
      End Try

    End Sub

#End Region

#Region "ToJSON"

    ''' <summary>
    ''' Table objects go to writer and relation objects to relationWriter, using the default
    ''' converter.
    ''' </summary>
    Public Overridable Sub ToJSON(ByRef writer As JsonTextWriter, ByRef relationWriter As JsonTextWriter)
      ToJSON(ToJsonTableConverter.Default, writer, relationWriter)
    End Sub

    ''' <summary>
    ''' Writes the base table and then, depth-first, every nested child table in full; nothing is
    ''' written when there is no base table.
    ''' </summary>
    Public Overridable Sub ToJSON(converter As ToJsonTableConverter, ByRef writer As JsonTextWriter, ByRef relationWriter As JsonTextWriter)

      'add tables (one table per container child table)
      Dim bt As ModelTable = BasedOn()

      If (Not (bt Is Nothing)) Then
        ToJSONTable(bt, converter, writer, relationWriter)
      End If

    End Sub

    Public Shared Sub ToJSON(ByRef writer As JsonTextWriter, ByRef relationWriter As JsonTextWriter, ParamArray rows() As ModelRowBase)
      ToJSON(ToJsonTableConverter.Default, writer, relationWriter, rows)
    End Sub

    ''' <summary>
    ''' Rows must all resolve through BasedOn to one table, as in ToDataSet; Nothing entries are
    ''' skipped, all-Nothing input throws, and an empty array writes nothing.
    ''' </summary>
    Public Shared Sub ToJSON(converter As ToJsonTableConverter, ByRef writer As JsonTextWriter, ByRef relationWriter As JsonTextWriter, ParamArray rows() As ModelRowBase)
      Dim result As New JObject

      'add tables (one table per container child table)
      Dim length As Integer = If(rows Is Nothing, 0, rows.Length)
      If (length <> 0) Then
        Dim mt As ModelTable = Nothing
        Dim list As New List(Of ModelRowBase)(length)
        For i As Integer = 0 To length - 1
          Dim row As ModelRowBase = rows(i)
          If (Not (row Is Nothing)) Then
            Dim baseRow As ModelRow = row.BasedOn()
            If (mt Is Nothing) Then
              mt = baseRow.Table
            ElseIf (Not (mt Is baseRow.Table)) Then
              Throw New ArgumentException("Multiple tables referenced.", "rawRows")
            End If
            list.Add(baseRow)
          End If
        Next
        If (list.Count = 0) Then
          Throw New ArgumentException("No row defined.", "rawRows")
        End If

        ToJSONTable(converter, mt, list, writer, relationWriter)

      End If

    End Sub

    ''' <summary>
    ''' Each nested relation is written after its child's whole subtree. Example: Orders over Lines
    ''' over Details writes the tables Orders, Lines, Details, and then the relations Lines-Details
    ''' and Orders-Lines.
    ''' </summary>
    Private Sub ToJSONTable(mt As ModelTable, converter As ToJsonTableConverter, ByRef writer As JsonTextWriter, ByRef relationWriter As JsonTextWriter)

      mt.ToJSONTable(converter, writer)
      Dim relations() As ModelRelation = Me.Relations.ChildRelations(mt)
      For i As Integer = 0 To relations.Length - 1
        Dim rel As ModelRelation = relations(i)
        If (rel.Nested) Then
          ToJSONTable(rel.ChildTable, converter, writer, relationWriter)
          JSONSerialize(rel, relationWriter)
        End If
      Next

    End Sub

    ''' <summary>
    ''' The filtered counterpart of the instance method: child rows are grouped by key and only
    ''' those matching the given rows are written, with the same order of tables and relations.
    ''' </summary>
    Private Shared Sub ToJSONTable(converter As ToJsonTableConverter, mt As ModelTable, rows As IEnumerable, ByRef writer As JsonTextWriter, ByRef relationWriter As JsonTextWriter)
      converter.ToJSONTable(mt, rows, writer)
      Dim relations() As ModelRelation = mt.Relations.ChildRelations(mt)
      For i As Integer = 0 To relations.Length - 1
        Dim rel As ModelRelation = relations(i)
        If (rel.Nested) Then

          Dim childRows As New List(Of ModelRowBase)

          Dim childRowDict As New AllowNullDictionary(Of Object, List(Of ModelRowBase))(Function(currentObject As Object) New List(Of ModelRowBase))
          For Each childRow As ModelRowBase In rel.ChildTable._rows
            childRowDict(childRow(rel.ChildColumn, DataRowVersion.Default)).Add(childRow)
          Next

          For Each row As ModelRowBase In rows
            childRows.AddRange(childRowDict(row(rel.ParentColumn, DataRowVersion.Default)))
          Next

          ' A relation is written only when its child table was, so every relation refers to
          ' tables present in the output.
          If (childRows.Count > 0) Then
            ToJSONTable(converter, rel.ChildTable, childRows, writer, relationWriter)
            JSONSerialize(rel, relationWriter)
          End If
        End If
      Next
    End Sub

    ''' <summary>
    ''' Writes all rows of this container with the default converter, without nested tables.
    ''' </summary>
    Public Overridable Sub ToJSONTable(ByRef writer As JsonTextWriter)
      ToJsonTableConverter.Default.ToJSONTable(Me, writer)
    End Sub

    Public Overridable Sub ToJSONTable(converter As ToJsonTableConverter, ByRef writer As JsonTextWriter)
      converter.ToJSONTable(Me, writer)
    End Sub

    ''' <summary>
    ''' Writes one JSON object per table; like the DataTable converter, it exists only as the shared
    ''' instances.
    ''' </summary>
    Public Class ToJsonTableConverter
      Private Sub New()
        'do nothing
      End Sub

      Public Shared ReadOnly IncludeConstraints As ToJsonTableConverter = New IncludeConstraintsToJSONTableConverter

      Public Shared ReadOnly [Default] As New ToJsonTableConverter

      ''' <summary>
      ''' Same mapping as the DataTable converter, except that no value becomes Nothing, which the
      ''' writer emits as JSON null, instead of DBNull.
      ''' </summary>
      <MethodImpl(MethodImplOptions.AggressiveInlining)>
      Private Shared Function ConvertNullableBooleanEntries(itemArray() As Object,
                                                            nullableBooleanColumnIndexes As ArrayBufferStruct(Of Integer)
        ) As Object()
        For i As Integer = 0 To nullableBooleanColumnIndexes.Count - 1
          Dim index As Integer = nullableBooleanColumnIndexes.Items(i)
          Dim nbValue As Boolean? = CType(itemArray(index), Boolean?)
          If nbValue.HasValue Then
            itemArray(index) = If(nbValue.Value, -1, 0)
          Else
            itemArray(index) = Nothing
          End If
        Next
        Return itemArray
      End Function

      ''' <summary>
      ''' Writes one {Name, Type, Properties} object per column into an array the caller has already
      ''' opened. Types are written with Type.ToString, for example "System.Int32", which nullable
      ''' Booleans also get. If no ¤RowIdentifier column exists, a String descriptor without
      ''' Properties is appended, and the returned index points one past the last column.
      ''' </summary>
      Protected Overridable Function CreateColumns(container As ModelRowContainer,
                                                     ByRef rowIdentifierIndex As Integer,
                                                     ByRef writer As JsonTextWriter) As ArrayBufferStruct(Of Integer)
        Dim result As New ArrayBufferStruct(Of Integer)
        Dim index As Integer = 0
        rowIdentifierIndex = -1
        For Each mc As ModelColumn In container.Columns
          Dim type As Type = mc.PropertyType

          writer.WriteStartObject()
          writer.WritePropertyName("Name")
          writer.WriteValue(mc.Name)

          'treat Nullable(Of Boolean)
          writer.WritePropertyName("Type")
          If (type Is GetType(Boolean?)) Then
            writer.WriteValue(GetType(Integer).ToString)
            result.Add(index)
          Else
            writer.WriteValue(type.ToString)
          End If
          writer.WritePropertyName("Properties")
          JSONSerialize(mc.ExtendedProperties, writer)
          writer.WriteEndObject()

          ' The identifier's position comes from the column's own ColumnIndex, and ToJSONTable
          ' uses it to overwrite that slot with the row's identifier.
          If (mc.Name = "¤RowIdentifier") Then
            rowIdentifierIndex = mc.ColumnIndex
          End If

          index += 1
        Next

        If (rowIdentifierIndex < 0) Then
          ' rowIdentifier missing
          writer.WriteStartObject()
          writer.WritePropertyName("Name")
          writer.WriteValue("¤RowIdentifier")
          writer.WritePropertyName("Type")
          writer.WriteValue(GetType(String).ToString)
          writer.WriteEndObject()
          rowIdentifierIndex = container.Columns.Count
        End If

        Return result
      End Function

      ''' <summary>
      ''' Same choice as the DataTable converter; ToJSONTable calls this only for Unchanged and
      ''' Deleted rows.
      ''' </summary>
      Protected Overridable Function StreamOut(row As ModelRowBase) As Object()
        If (row.State = DataRowState.Modified) Then
          Return row.StreamOut(DataRowVersion.Original)
        Else
          Return row.StreamOut
        End If
      End Function

      Public Sub ToJSONTable(container As ModelRowContainer, ByRef writer As JsonTextWriter)
        ToJSONTable(container, container._rows, writer)
      End Sub

      ''' <summary>
      ''' Writes Name, Properties, PrimaryKey (JSON null when there is none), the Columns array and
      ''' the Rows array. Each row holds its state name and one ItemArray whose values line up with
      ''' the column descriptors. Modified rows carry only their current values here, not the
      ''' original ones.
      ''' </summary>
      Public Sub ToJSONTable(container As ModelRowContainer, rows As IEnumerable, ByRef writer As JsonTextWriter)
        writer.WriteStartObject()

        writer.WritePropertyName("Name")
        writer.WriteValue(container.Name)

        writer.WritePropertyName("Properties")
        JSONSerialize(container.ExtendedProperties, writer)

        writer.WritePropertyName("PrimaryKey")
        writer.WriteValue(container.PrimaryKeyColumn?.Name)

        Dim rowIdentifierIndex As Integer = -1

        writer.WritePropertyName("Columns")
        writer.WriteStartArray()
        Dim columnIndexes As ArrayBufferStruct(Of Integer) = CreateColumns(container, rowIdentifierIndex, writer)
        writer.WriteEndArray()
        writer.WritePropertyName("Rows")
        writer.WriteStartArray()
        If (columnIndexes.Count <> 0) Then
          'has columns with type Nullable(Of Boolean)

          For Each row As ModelRowBase In rows

            writer.WriteStartObject()

            writer.WritePropertyName("RowState")
            ' The state is written by name, for example "Modified", not as a number.
            writer.WriteValue([Enum].GetName(GetType(DataRowState), row.State))

            writer.WritePropertyName("ItemArray")
            writer.WriteStartArray()
            Dim values As Object() = Nothing

            ' Modified and Added rows use row.StreamOut directly, bypassing the overridable
            ' StreamOut, so a subclass's extra values such as the ¶ constraint values appear only
            ' for Unchanged and Deleted rows. Any other state leaves values Nothing and writes an
            ' empty ItemArray.
            Select Case (row.State)
              Case DataRowState.Unchanged, DataRowState.Deleted
                values = ConvertNullableBooleanEntries(StreamOut(row), columnIndexes)

              Case DataRowState.Modified, DataRowState.Added
                values = ConvertNullableBooleanEntries(row.StreamOut, columnIndexes)

            End Select

            If (Not (values Is Nothing)) Then
              If (rowIdentifierIndex >= 0) Then
                Dim temp As New List(Of Object)
                temp.AddRange(values)
                ' When ¤RowIdentifier is a column of the container, the identifier takes that
                ' column's place. When the identifier descriptor was appended, Insert shifts the
                ' following values right, so the identifier lands after the column values and
                ' before any ¶ values, which matches the descriptor order from CreateColumns.
                If (rowIdentifierIndex < container.Columns.Count) Then
                  temp(rowIdentifierIndex) = row.ObjectIdentifier
                Else
                  ' Example: three columns without an identifier, plus ¶ and one child column,
                  ' stream as {a, b, c, r, k}; inserting at 3 gives {a, b, c, id, r, k}.
                  temp.Insert(rowIdentifierIndex, row.ObjectIdentifier)
                End If
                values = temp.ToArray
              End If

              For Each value As Object In CType(values, IEnumerable)
                writer.WriteValue(value)
              Next

            End If
            writer.WriteEndArray()

            writer.WriteEndObject()

          Next

        Else
          'has no columns with type Nullable(Of Boolean)

          For Each row As ModelRowBase In rows

            writer.WriteStartObject()

            writer.WritePropertyName("RowState")
            writer.WriteValue([Enum].GetName(GetType(DataRowState), row.State))

            writer.WritePropertyName("ItemArray")
            writer.WriteStartArray()
            ' Declared as Object rather than an array in this branch, but it is filled and written
            ' the same way.
            Dim values As Object = Nothing

            Select Case (row.State)
              Case DataRowState.Unchanged, DataRowState.Deleted
                values = StreamOut(row)

              Case DataRowState.Modified, DataRowState.Added
                values = row.StreamOut

            End Select

            If (Not (values Is Nothing)) Then
              If (rowIdentifierIndex >= 0) Then
                Dim temp As New List(Of Object)
                temp.AddRange(values)
                ' As above: an existing identifier column is overwritten in place, and an appended
                ' one is inserted after the column values.
                If (rowIdentifierIndex < container.Columns.Count) Then
                  temp(rowIdentifierIndex) = row.ObjectIdentifier
                Else
                  temp.Insert(rowIdentifierIndex, row.ObjectIdentifier)
                End If
                values = temp.ToArray
              End If

              For Each value As Object In CType(values, IEnumerable)
                writer.WriteValue(value)
              Next

            End If
            writer.WriteEndArray()

            writer.WriteEndObject()

          Next

        End If
        ' Closes the Rows array and the table object, so each call leaves the writer at the same
        ' nesting level it started at.
        writer.WriteEndArray()

        writer.WriteEndObject()

      End Sub

      Private Class IncludeConstraintsToJSONTableConverter
        Inherits ToJsonTableConverter

        ''' <summary>
        ''' The ¶ descriptors follow any appended ¤RowIdentifier descriptor, matching the order of
        ''' the row values after the identifier is inserted.
        ''' </summary>
        Protected Overrides Function CreateColumns(container As ModelRowContainer, ByRef rowIdentifierIndex As Integer, ByRef writer As JsonTextWriter) As ArrayBufferStruct(Of Integer)
          Dim columnIndexes As ArrayBufferStruct(Of Integer) = MyBase.CreateColumns(container, rowIdentifierIndex, writer)
          Dim bt As ModelTable = container.BasedOn
          Dim childTableNames() As String = bt.Constraints.Keys.ToArray
          writer.WriteStartObject()
          writer.WritePropertyName("Name")
          writer.WriteValue("¶")
          writer.WritePropertyName("Type")
          writer.WriteValue(GetType(Integer).ToString)
          writer.WriteEndObject()
          ' Saved so StreamOut writes the child constraint values in the same order as these
          ' descriptors.
          _columnOrChildTableNames(bt) = childTableNames
          For i As Integer = 0 To childTableNames.Length - 1
            writer.WriteStartObject()
            writer.WritePropertyName("Name")
            writer.WriteValue("¶" & childTableNames(i))
            writer.WritePropertyName("Type")
            writer.WriteValue(GetType(Integer).ToString)
            writer.WriteEndObject()
          Next
          Return columnIndexes
        End Function

        ''' <summary>
        ''' Unlike the DataTable version, no identifier slot is reserved, because ToJSONTable
        ''' inserts the identifier itself. Example: three columns and two child tables give six
        ''' slots: 0 to 2 values, 3 the row constraints, 4 and 5 the child constraints.
        ''' </summary>
        Protected Overrides Function StreamOut(row As ModelRowBase) As Object()
          Dim bt As ModelTable = CType(row.Container, ModelTable)
          Dim baseColumnsCount As Integer = bt._columns.Count
          Dim colIndexes() As String = Nothing
          If (Not _columnOrChildTableNames.TryGetValue(bt.BasedOn, colIndexes)) Then
            colIndexes = _emptyColumnOrChildTableNames
          End If
          Dim colIndexesLength As Integer = colIndexes.Length
          Dim tempResult(baseColumnsCount + colIndexesLength) As Object
          If (baseColumnsCount <> 0) Then
            Array.Copy(MyBase.StreamOut(row), tempResult, baseColumnsCount)
          End If
          ' Converted to Integer to match the System.Int32 type written for the ¶ descriptors.
          tempResult(baseColumnsCount) = CInt(row.RowConstraints)
          For i As Integer = 1 To colIndexesLength
            tempResult(baseColumnsCount + i) = CInt(row.ChildRowConstraints(colIndexes(i - 1)))
          Next
          Return tempResult
        End Function

        Private Shared ReadOnly _emptyColumnOrChildTableNames() As String = {}
        ''' <summary>
        ''' Per converter instance, and shared across every export that uses the IncludeConstraints
        ''' instance; each CreateColumns call overwrites its table's entry.
        ''' </summary>
        Private ReadOnly _columnOrChildTableNames As New Dictionary(Of ModelRowContainer, String())
      End Class


    End Class

#End Region

  End Class

End Namespace
