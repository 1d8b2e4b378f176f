' Keeps a trie-backed index over the rows of a ModelRowCollection, keyed by a fixed list of
' columns and limited to rows whose DataViewRowState matches the filter given at construction. The
' constructor subscribes to column changes, row-state previews and collection previews, then
' passes every existing row to InitRow. Each handler works out the row's keys, calls Unregister
' and/or Register while holding _rows, and notifies observers through OnIndexUpdated only after
' that lock is released. _trieIndexes maps a row's container index to its trie position, with -1
' meaning not registered, and is the state the handlers, the Reset reconciliation and RebuildIndex
' all consult.
Imports System.Collections.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Interfaces
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Storage
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Threading

Namespace Data.Indices
  Public MustInherit Class Index(Of TTrieValue)
    Inherits IndexBase

    ''' <summary>
    ''' The row-state lookup table is built once per closed generic type, before any instance
    ''' exists, so GetDataViewRowState can index it without checks for null.
    ''' </summary>
    Shared Sub New()
      _rowStateMapper = CreateRowStateMapper()
    End Sub

    ''' <summary>
    ''' Order matters: fields are set and the trie position table is prepared before any row is
    ''' seen, handlers are attached, and the existing rows are walked last.
    ''' </summary>
    Friend Sub New(container As IndexContainer, itemsSource As ModelRowCollection, rowState As DataViewRowState, ByVal columns As ModelColumn())
      If container Is Nothing Then Throw New System.ArgumentNullException("container")
      If itemsSource?.Container Is Nothing Then Throw New System.ArgumentNullException("itemsSource")
      If columns Is Nothing Then Throw New System.ArgumentNullException(NameOf(columns))
      If columns.Length = 0 Then Throw New ArgumentException("columns MUST be defined")
      ' The column array must come back from NormalizeColumns as the very same instance, and the
      ' first column must belong to the items source's container; otherwise construction is
      ' rejected.
      If columns IsNot NormalizeColumns(columns) OrElse columns(0).Container IsNot itemsSource.Container Then Throw New ArgumentException("Multiple container defined.")

      Dim rowHandler = New PropertyChangedEventHandler(AddressOf _row_PropertyChanged)
      _container = container
      _itemsSource = itemsSource
      ' Filters that include Deleted or ModifiedOriginal read keys from the Original row version,
      ' since those rows are indexed by their pre-change values; for example, rowState =
      ' ModifiedOriginal gives Original, while Added or CurrentRows gives Current.
      _rowVersion = If((rowState And (DataViewRowState.Deleted Or DataViewRowState.ModifiedOriginal)) <> DataViewRowState.None, DataRowVersion.Original, DataRowVersion.Current)
      _rowState = rowState
      _columns = columns
      ' The table starts at NormalizeCapacity(0) slots, and the fill leaves every slot reading -1,
      ' the marker that TrieIndex and the reset scan treat as "not registered".
      _trieIndexes = New Integer(StorageManager.NormalizeCapacity(0) - 1) {}
      CommonFunctions.MemSet(_trieIndexes, 255)

      ' One property-change registration is made per indexed column, plus one row-state preview
      ' handler, all on the shared container; Dispose removes the same set.
      With itemsSource.Container
        Dim ricount = columns.Length - 1
        For ri = 0 To ricount
          .AddHandler(rowHandler, Nothing, columns(ri))
        Next
        AddHandler .PreviewRowStateChanged, AddressOf _row_PreviewRowStateChanged
      End With

      _columnsLength = columns.Length

      ' Register each Row to the new Index
      AddHandler _itemsSource.PreviewCollectionChanged, AddressOf _itemsSource_PreviewCollectionChanged
      ' The collection handler is attached before this loop, so the index is subscribed before the
      ' existing rows are handed to InitRow.
      For Each row In itemsSource
        InitRow(row)
      Next
    End Sub

    ''' <summary>
    ''' Releases all the resources used by this index.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      ' Handlers are detached and the trie cleared only on an explicit dispose; the base class is
      ' called in every case.
      If Not _isDisposed Then
        If disposing Then
          Dim rowHandler = New PropertyChangedEventHandler(AddressOf _row_PropertyChanged)
          ' The same handlers attached in the constructor are removed here, column by column, so
          ' the container stops calling into a disposed index.
          RemoveHandler _itemsSource.PreviewCollectionChanged, AddressOf _itemsSource_PreviewCollectionChanged
          With _itemsSource.Container
            Dim ricount = _columns.Length - 1
            For ri = 0 To ricount
              .RemoveHandler(rowHandler, Nothing, _columns(ri))
            Next
            RemoveHandler .PreviewRowStateChanged, AddressOf _row_PreviewRowStateChanged
          End With
          _rows.Clear()
        End If
      End If
      MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Add a new observer to recieve Index.IndexUpdated events
    ''' </summary>
    ''' <param name="observer">IObserver implementation</param>
    Public Overloads Overrides Sub AddObserver(observer As IObserver)
      ' _observers holds Nothing, a single observer, or an Object() array. Adding A then B gives
      ' {A, B}; adding C then copies into a new three-slot array instead of changing the old one,
      ' so a reader holding the old array still sees a complete list.
      If observer IsNot Nothing Then
        SyncLock Me
          If _observers Is Nothing Then
            _observers = observer
          Else
            If TypeOf _observers Is Object() Then
              Dim observers = CType(_observers, Object())
              Dim observersLength = observers.Length
              Dim newObservers = New Object(observersLength) {}
              Array.Copy(observers, newObservers, observersLength)
              newObservers(observersLength) = observer
              _observers = newObservers
            Else
              _observers = New Object() {_observers, observer}
            End If
          End If
        End SyncLock
      End If
    End Sub

    ''' <summary>
    ''' Returns 0, 1 or the array length; with 1 only observer is set, with more only observers is
    ''' set, and the other ByRef argument is left as the caller passed it.
    ''' </summary>
    Public Overloads Function GetObservers(ByRef observer As Object, ByRef observers As Object()) As Integer
      Dim count As Integer
      If _observers Is Nothing Then
        count = 0
      Else
        If TypeOf _observers Is Object() Then
          observers = CType(_observers, Object())
          count = observers.Length
        Else
          observer = _observers
          count = 1
        End If
      End If
      Return count
    End Function

    ''' <summary>
    ''' Breadth-first walk: every observer reached is yielded, and any that is itself an
    ''' IObserverContainerImpl is queued so that its own observers are yielded later.
    ''' </summary>
    Public Iterator Overloads Function GetObservers() As IEnumerable
      Dim observer As Object = Nothing
      Dim observers As Object() = Nothing
      Dim queue = New Queue(Of IObserverContainerImpl)()
      queue.Enqueue(Me)
      Dim observerCount As Integer
      ' A count of 1 uses the single observer slot; a higher count uses the array, matching the
      ' three storage forms of _observers.
      Do While queue.Count <> 0
        observerCount = queue.Dequeue().GetObservers(observer, observers)
        If observerCount = 0 Then
          Continue Do

        ElseIf observerCount = 1 Then
          If TypeOf observer Is IObserverContainerImpl Then
            queue.Enqueue(CType(observer, IObserverContainerImpl))
          End If

          Yield observer
        Else
          For i As Integer = 0 To observers.Length - 1
            observer = observers(i)
            If TypeOf observer Is IObserverContainerImpl Then
              queue.Enqueue(CType(observer, IObserverContainerImpl))
            End If
            Yield observer
          Next

        End If
      Loop
    End Function

    ''' <summary>
    ''' Typed walk: observers of type TObserver are yielded, and only observers that are not
    ''' TObserver but are containers get expanded, so a container that is also a TObserver is
    ''' yielded and not descended into.
    ''' </summary>
    Public Iterator Overloads Function GetObservers(Of TObserver)() As IEnumerable(Of TObserver)
      Dim observer As Object = Nothing
      Dim observers As Object() = Nothing
      Dim queue = New Queue(Of IObserverContainerImpl)()
      queue.Enqueue(Me)
      Dim observerCount As Integer
      Do While queue.Count <> 0
        observerCount = queue.Dequeue().GetObservers(observer, observers)
        If observerCount = 0 Then
          Continue Do

        ElseIf observerCount = 1 Then
          If TypeOf observer Is TObserver Then
            Yield CType(observer, TObserver)
          ElseIf TypeOf observer Is IObserverContainerImpl Then
            queue.Enqueue(CType(observer, IObserverContainerImpl))
          End If
        Else
          For i As Integer = 0 To observers.Length - 1
            observer = observers(i)
            If TypeOf observer Is TObserver Then
              Yield CType(observer, TObserver)
            ElseIf TypeOf observer Is IObserverContainerImpl Then
              queue.Enqueue(CType(observer, IObserverContainerImpl))
            End If
          Next

        End If
      Loop
    End Function

    ''' <summary>
    ''' Gets an array of keys used by the current Index, stating from the specified ModelRowBase.
    ''' </summary>
    ''' <param name="row">Reference for keys' values</param>
    ''' <returns>An array of values used as keys</returns>
    Protected Function GetKeys(ByVal row As ModelRowBase) As Object()
      ' One key per indexed column, read from the row at the index's row version.
      Dim ccount As Integer = _columns.Length
      Dim keys = CType(Array.CreateInstance(GetType(Object), ccount), Object())

      For ci = 0 To ccount - 1
        Dim mcol = _columns(ci)
        ' A null column value is replaced by the ModelColumn object itself, giving each column its
        ' own null marker. For columns (A, B) and a row with A = 5, B = Nothing, the keys are {5,
        ' B}.
        keys(ci) = If(row(mcol, _rowVersion), mcol)
      Next ci

      Return keys
    End Function

    ''' <summary>
    ''' Handles the PropertyChanged event for each row
    ''' </summary>
    ''' <param name="sender">Source of the event</param>
    ''' <param name="e">PropertyChangedEventArgs instance</param>
    Private Sub _row_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
      ' Runs when an indexed column changes: the row is moved only if its new keys resolve to a
      ' different trie position than the one recorded for it.
      Dim row = DirectCast(sender, ModelRowBase)
      Dim unregistrationInfo As Object() = Nothing
      Dim registrationInfo As Object() = Nothing
      Dim oldIndexPos As Integer
      Dim newIndexPos As Integer
      Dim lockTaken As Boolean = False
      Try
        ' _rows is locked whenever _lockRequired is set, or when the current thread is not STA;
        ' the same test guards every trie mutation in this class.
        If _lockRequired OrElse Thread.CurrentThread.GetApartmentState() <> ApartmentState.STA Then
          Monitor.Enter(_rows, lockTaken)
        End If
        SyncLock Me
          ' The stored position and the lookup of the fresh keys are read together under the
          ' instance lock so that they describe the same trie state.
          oldIndexPos = TrieIndex(row)
          newIndexPos = _rows.IndexOf(GetKeys(row))
        End SyncLock
        ' If both are -1 nothing happens. If the row had a position, it is unregistered first so
        ' its old keys are reported; a row with no prior position is only registered.
        If oldIndexPos <> newIndexPos Then
          If oldIndexPos <> -1 Then unregistrationInfo = Unregister(row)
          registrationInfo = Register(row)
        End If
      Finally
        If lockTaken Then Monitor.Exit(_rows)
      End Try
      ' Observers are told after the lock is released: ItemAdded when there was no earlier
      ' registration, otherwise ItemChanged with both old and new keys.
      If _observers IsNot Nothing Then
        If registrationInfo IsNot Nothing Then
          OnIndexUpdated(If(unregistrationInfo Is Nothing, ListChangedType.ItemAdded, ListChangedType.ItemChanged), registrationInfo, unregistrationInfo, row)
        End If
      End If
    End Sub

    ''' <summary>
    ''' Both DataRowStates are mapped to DataViewRowState and tested against the filter. With filter
    ''' Unchanged, a row going Unchanged to Modified maps to ModifiedCurrent Or ModifiedOriginal,
    ''' fails the filter and is unregistered as ItemDeleted.
    ''' </summary>
    Private Sub _row_PreviewRowStateChanged(ByVal sender As Object, ByVal e As Global.ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState))
      Dim row = DirectCast(sender, ModelRowBase)
      Dim oldRowState = GetDataViewRowState(e.OldValue)
      Dim newRowState = GetDataViewRowState(e.NewValue)
      Dim unregistrationInfo As Object() = Nothing
      Dim registrationInfo As Object() = Nothing
      Dim action As Nullable(Of ListChangedType)
      Dim lockTaken As Boolean = False
      Try
        If _lockRequired OrElse Thread.CurrentThread.GetApartmentState() <> ApartmentState.STA Then
          Monitor.Enter(_rows, lockTaken)
        End If
        ' Old state passes the filter: a registered row leaves if the new state fails, or is
        ' re-registered when KeysChanged reports a change; an unregistered row is added if the new
        ' state passes.
        If (oldRowState And _rowState) <> 0 Then
          Dim indexPos As Integer
          SyncLock Me
            indexPos = TrieIndex(row)
          End SyncLock
          If indexPos <> -1 Then

            If (newRowState And _rowState) = 0 Then
              unregistrationInfo = Unregister(row)
              action = Global.System.ComponentModel.ListChangedType.ItemDeleted

            ElseIf KeysChanged(row) Then
              ' Unregister precedes Register so that the old keys are captured before the row is
              ' placed under its new keys.
              unregistrationInfo = Unregister(row)
              registrationInfo = Register(row)
              action = Global.System.ComponentModel.ListChangedType.ItemChanged
            End If
          ElseIf (newRowState And _rowState) <> 0 Then
            registrationInfo = Register(row)
            action = Global.System.ComponentModel.ListChangedType.ItemAdded
          End If

        ElseIf (newRowState And _rowState) <> 0 Then
          ' Old state failed the filter and the new one passes, so the row enters the index; when
          ' both fail, action stays empty and no notification is sent.
          registrationInfo = Register(row)
          action = Global.System.ComponentModel.ListChangedType.ItemAdded
        End If
      Finally
        If lockTaken Then Monitor.Exit(_rows)
      End Try

      If (_observers IsNot Nothing AndAlso action.HasValue) Then
        ' New keys are passed whenever the row was registered on this path.
        OnIndexUpdated(action.Value, registrationInfo, unregistrationInfo, row)
      End If
    End Sub

    ''' <summary>
    ''' Renames a key at one trie level: for each position returned by GetGeneration(level - 1), the
    ''' entry under oldKey is relabeled to newKey.
    ''' </summary>
    Friend Sub Transcode(level As Integer, oldKey As Object, newKey As Object)
      Dim jump As Integer
      Dim k As Integer
      Dim lockTaken As Boolean = False
      Try
        If _lockRequired OrElse Thread.CurrentThread.GetApartmentState() <> ApartmentState.STA Then
          Monitor.Enter(_rows, lockTaken)
        End If
        For Each i As Integer In _rows.GetGeneration(level - 1)
          SyncLock Me
            k = _rows.TryIndexOf(i, oldKey)
            If k <> -1 Then
              jump = _rows.TryIndexOf(i, newKey)
              ' When an entry under newKey already exists at another position it is removed first,
              ' so the relabeled oldKey entry does not sit beside a second newKey entry; equal
              ' positions need no change.
              If k <> jump Then
                If jump <> -1 Then _rows.RemoveAt(jump)
                _rows.Transcode(k, newKey)
              End If
            End If
          End SyncLock
        Next
      Finally
        If lockTaken Then Monitor.Exit(_rows)
      End Try
    End Sub

    ''' <summary>
    ''' Rerturns an array of ModelColumn used by this index.
    ''' </summary>
    ''' <value>Array of ModelColumn</value>
    ''' <returns>Array of ModelColumn</returns>
    Public ReadOnly Property Columns As ModelColumn()
      Get
        Return _columns
      End Get
    End Property

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Shared Function CompareObservers(ByVal x As Object, ByVal y As Object) As Boolean
      Try
        Return x Is y OrElse If(x IsNot Nothing, x.Equals(y), y.Equals(x))
      Catch
        Return False
      End Try
    End Function

    ''' <summary>
    ''' Returns the IndexContainer containing this index.
    ''' </summary>
    ''' <value>IndexContainer</value>
    ''' <returns>IndexContainer</returns>
    Public ReadOnly Property Container As IndexContainer
      Get
        Return _container
      End Get
    End Property

    Public ReadOnly Property ContainsKeys(ByVal ParamArray keys As Object()) As Boolean
      Get
        Dim result As Boolean
        SyncLock Me
          ' The keys pass through GetKeys first, so a wrong key count yields an empty array and
          ' nulls become column markers; the keys count as present only when found with a non-null
          ' stored value.
          Dim position = _rows.TryIndexOf(GetKeys(keys))
          result = position <> -1 AndAlso _rows.Value(position) IsNot Nothing
        End SyncLock
        Return result
      End Get
    End Property

    ''' <summary>
    ''' DataRowState values are single flags (1, 2, 4, 8, 16), so they index this table directly;
    ''' unset slots, including Detached at 1, stay DataViewRowState.None.
    ''' </summary>
    Private Shared Function CreateRowStateMapper() As DataViewRowState()
      Const deleted = CInt(DataRowState.Deleted) ' The current row has been marked for deletion.
      Const detached = CInt(DataRowState.Detached) ' The current row is not in any DataRowCollection. For example, a row that has been removed from a DataRowCollection has a row state of Detached. 
      Const added = CInt(DataRowState.Added) ' The current row is new. The row has been added to a DataRowCollection and AcceptChanges has not been called.  
      Const modified = CInt(DataRowState.Modified) ' The current row has been changed. AcceptChanges has not been called. 
      Const unchanged = CInt(DataRowState.Unchanged) ' The current row has not changed since the last call to AcceptChanges. 

      ' Length 17 leaves room for the largest flag, Modified = 16, as an index.
      Const length = 17
      Dim mapper = New DataViewRowState(length - 1) {}

      'Has no rowstate enumerator value = 0
      'Has detached flag = 1
      mapper(added) = DataViewRowState.Added   '4
      mapper(deleted) = DataViewRowState.Deleted   'DataRowState.Deleted -> 8 = DataViewRowState.Deleted
      ' A modified row counts for both the current and original views, so a filter on either one
      ' matches it.
      mapper(modified) = DataViewRowState.ModifiedCurrent Or DataViewRowState.ModifiedOriginal   '16
      mapper(unchanged) = DataViewRowState.Unchanged   '2

      Return mapper
    End Function

    Public Overloads Function GetBestfitRows(ByVal ParamArray keyCollections As IEnumerable()) As IEnumerable(Of ModelRowBase)
      Dim colcount As Integer = If(keyCollections Is Nothing, 0, keyCollections.Length)
      ' Unless exactly one key sequence per column is given, the core lookup receives Nothing
      ' instead of partial criteria.
      If (colcount = 0 OrElse colcount <> _columns.Length) Then Return GetBestfitRowsCore(Nothing)
      For ci = 0 To colcount - 1
        Dim subsquentKeys As IEnumerable = keyCollections(ci)
        Dim capturedNonClosureDefaultValue = _columns(ci)
        ' Each sequence is wrapped lazily so nulls become that column's marker, matching how
        ' stored keys were built; the column is copied to a local so each query keeps its own
        ' column.
        keyCollections(ci) = From key In subsquentKeys Select If(key, capturedNonClosureDefaultValue)
      Next
      Return GetBestfitRowsCore(keyCollections)
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Shared Function GetDataViewRowState(ByVal rowState As DataRowState) As DataViewRowState
      ' Values beyond the table, such as combined flags above 16, map to None.
      If rowState < _rowStateMapper.Length Then Return _rowStateMapper(rowState)
      Return DataViewRowState.None
    End Function

    ''' <summary>
    ''' Gets an array of keys used by the current Index.
    ''' </summary>
    ''' <param name="keys">Reference for key values</param>
    ''' <returns>An array of values used as keys. If specified keys equals Nothing, then instance will return an empty array of keys</returns>
    Protected Function GetKeys(ParamArray keys As Object()) As Object()
      ' A null key array or one whose length differs from the column count yields an empty array,
      ' which ContainsKeys then fails to find.
      If keys Is Nothing OrElse keys.Length <> _columnsLength Then Return New Object() {}

      Dim values = CType(Array.CreateInstance(GetType(Object), _columnsLength), Object())
      For i = 0 To _columnsLength - 1
        Dim objectValue As Object = keys(i)
        values(i) = If(objectValue, _columns(i))
      Next
      Return values
    End Function

    Public Function GetKeysCollection(Optional ByVal keySelector As CommonFunctions.KeySelector = Nothing) As IEnumerable(Of Object())
      Return CommonFunctions.GetKeysCollection(Of TTrieValue)(_rows, _columnsLength, keySelector)
    End Function

    ''' <summary>
    ''' Gets the ModelRowCollection used as Indexed data source.
    ''' </summary>
    ''' <returns>ModelRowCollection instance were this index is connected</returns>
    Public ReadOnly Property ItemsSource As ModelRowCollection
      Get
        Return _itemsSource
      End Get
    End Property

    ''' <summary>
    ''' Keeps the index in step with the items source before its collection changes are published to
    ''' other listeners.
    ''' </summary>
    Protected Overridable Sub _itemsSource_PreviewCollectionChanged(sender As Object, e As NotifyCollectionChangedEventArgs)
      Dim row As ModelRowBase
      Dim info As Object()
      Dim lockTaken As Boolean = False

      Select Case e.Action
        Case NotifyCollectionChangedAction.Add
          Try
            If _lockRequired OrElse Thread.CurrentThread.GetApartmentState() <> ApartmentState.STA Then
              Monitor.Enter(_rows, lockTaken)
            End If
            ' The row comes from the first entry of NewItems; registration happens under the lock
            ' and the ItemAdded notice follows after it is released.
            row = CType(e.NewItems(0), ModelRowBase)
            info = Register(row)
          Finally
            If lockTaken Then Monitor.Exit(_rows)
          End Try

          If _observers IsNot Nothing Then
            OnIndexUpdated(ListChangedType.ItemAdded, info, Nothing, row)
          End If

        Case NotifyCollectionChangedAction.Remove
          Try
            If _lockRequired OrElse Thread.CurrentThread.GetApartmentState() <> ApartmentState.STA Then
              Monitor.Enter(_rows, lockTaken)
            End If
            ' The row comes from the first entry of OldItems, and the keys returned by Unregister
            ' are reported as the old keys of an ItemDeleted notice.
            row = CType(e.OldItems(0), ModelRowBase)
            info = Unregister(row)
          Finally
            If lockTaken Then Monitor.Exit(_rows)
          End Try

          If _observers IsNot Nothing Then
            OnIndexUpdated(ListChangedType.ItemDeleted, Nothing, info, row)
          End If

        Case NotifyCollectionChangedAction.Reset
          _itemsSource_PreviewCollectionChangedReset()

        Case NotifyCollectionChangedAction.Replace
          'Replace Operation, Ignored by current Index type

        Case NotifyCollectionChangedAction.Move
          'Move Operation, Ignored by current Index type

      End Select
    End Sub

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Sub _itemsSource_PreviewCollectionChangedReset()
      Dim lockTaken As Boolean

      ' Reconciles the index with the source after a reset. Source rows are keyed by container row
      ' index; registered slots missing from that set are unregistered, and rows still left in the
      ' set afterwards are registered.
      Dim sourceRowsSet As New System.Collections.Generic.Dictionary(Of Integer, ModelRowBase)(_itemsSource.Count)
      Dim info As Object()
      SyncLock _itemsSource.SyncRoot
        For Each row In _itemsSource
          sourceRowsSet.Item(row._containerRowIndex) = row
        Next
      End SyncLock

      ' Example: registered slots {0, 2} and source rows at {2, 3}. Slot 0 is unregistered
      ' (ItemDeleted), slot 2 is removed from the set and kept, and row 3 is registered
      ' (ItemAdded).
      Dim capacity = _trieIndexes.Length - 1
      For ti = 0 To capacity
        If _trieIndexes(ti) <> -1 Then
          If Not sourceRowsSet.Remove(ti) Then
            Dim row = _itemsSource.Container.GetRow(ti)
            ' If the container cannot return the departed row, its old keys cannot be read, so the
            ' whole index is rebuilt instead and the scan stops.
            If row Is Nothing Then
              RebuildIndex()
              Return
            End If

            Try
              lockTaken = False
              If _lockRequired OrElse Thread.CurrentThread.GetApartmentState() <> ApartmentState.STA Then
                Monitor.Enter(_rows, lockTaken)
              End If
              info = Unregister(row)
            Finally
              If lockTaken Then Monitor.Exit(_rows)
            End Try

            If _observers IsNot Nothing Then
              OnIndexUpdated(ListChangedType.ItemDeleted, Nothing, info, row)
            End If
          End If
        End If
      Next

      ' Each row is locked and reported on its own, so observers receive one notice per row rather
      ' than a batch.
      For Each row In sourceRowsSet.Values
        Try
          lockTaken = False
          If _lockRequired OrElse Thread.CurrentThread.GetApartmentState() <> ApartmentState.STA Then
            Monitor.Enter(_rows, lockTaken)
          End If
          info = Register(row)
        Finally
          If lockTaken Then Monitor.Exit(_rows)
        End Try

        If _observers IsNot Nothing Then
          OnIndexUpdated(ListChangedType.ItemAdded, info, Nothing, row)
        End If
      Next
    End Sub

    Protected Sub OnIndexUpdated(ByVal action As ListChangedType, ByVal newKeys As Object(), ByVal oldKeys As Object(), ByVal row As ModelRowBase)
      ' _observers is read once into a local; since AddObserver replaces the array rather than
      ' changing it, this loop works on a fixed list even if an observer is added meanwhile.
      Dim observer = _observers
      If TypeOf observer Is Object() Then

        Dim observers = CType(observer, Object())
        For i = 0 To observers.Length - 1
          OnIndexUpdated(CType(observers(i), IObserver), action, newKeys, oldKeys, row)
        Next
      ElseIf observer IsNot Nothing Then
        OnIndexUpdated(CType(observer, IObserver), action, newKeys, oldKeys, row)
      End If
    End Sub

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Sub OnIndexUpdated(ByVal observer As IObserver, ByVal action As ListChangedType, ByVal newKeys As Object(), ByVal oldKeys As Object(), ByVal row As ModelRowBase)
      observer.IndexUpdated(Me, action, newKeys, oldKeys, row)
    End Sub

    ''' <summary>
    ''' Calls Reset for each recorded trie position, registers every source row again, and sends a
    ''' single Reset notice with no keys or row.
    ''' </summary>
    Private Sub RebuildIndex()
      Dim lockTaken As Boolean = False
      Try
        If _lockRequired OrElse Thread.CurrentThread.GetApartmentState() <> ApartmentState.STA Then
          Monitor.Enter(_rows, lockTaken)
        End If
        For i As Integer = 0 To _trieIndexes.Length - 1
          Dim index = _trieIndexes(i)
          If index <> -1 Then Reset(index)
        Next
        For Each row In _itemsSource
          Register(row)
        Next
      Finally
        If lockTaken Then Monitor.Exit(_rows)
      End Try

      If _observers IsNot Nothing Then
        OnIndexUpdated(ListChangedType.Reset, Nothing, Nothing, Nothing)
      End If
    End Sub

    Protected Property TrieIndex(ByVal row As ModelRowBase) As Integer
      Get
        ' Rows whose container index is negative or beyond the table report -1, meaning not
        ' registered.
        Dim rowIndex = row.ContainerRowIndex
        If 0 <= rowIndex AndAlso rowIndex < _trieIndexes.Length Then Return _trieIndexes(rowIndex)
        Return -1
      End Get
      Set(ByVal value As Integer)
        Dim rowIndex = row.ContainerRowIndex
        ' Negative container indexes are ignored; an index past the end grows the table to
        ' IncrementCapacity(rowIndex + 1) + 1 slots, sets the new slots to the empty marker, and
        ' copies the old positions over.
        If rowIndex >= 0 Then

          If rowIndex >= _trieIndexes.Length Then
            Dim trieIndexes = New Integer(StorageManager.IncrementCapacity(rowIndex + 1)) {}
            CommonFunctions.MemSet(trieIndexes, 255)
            Array.Copy(_trieIndexes, trieIndexes, _trieIndexes.Length)
            _trieIndexes = trieIndexes
          End If

          _trieIndexes(rowIndex) = value
        End If
      End Set
    End Property

#Region " Fields "
    Private _container As IndexContainer              'Specifies the IndexedRowContainer owing the current index
    Friend _itemsSource As ModelRowCollection                    'Specifies the indexed source of data
    Friend _rowState As DataViewRowState          'Specifies the accepted RowState of the current Index
    Friend _columns As ModelColumn()                             'Specifies the columns on wich the current Index will be built
    Private _columnsLength As Integer                 'Specifies the length of the _columns variable
    ''' <summary>
    ''' Starts True, so every trie mutation takes the _rows lock even on STA threads unless this is
    ''' cleared.
    ''' </summary>
    Friend _lockRequired As Boolean = True
    ''' <summary>
    ''' Row version used by GetKeys: Original for filters that include deleted or modified-original
    ''' rows, Current otherwise.
    ''' </summary>
    Private _rowVersion As DataRowVersion             'Specifies the perpective of the row, either equals Original or Current
    ''' <summary>
    ''' Nothing, one observer, or an Object() array of observers; changed only by AddObserver under
    ''' the instance lock.
    ''' </summary>
    Private _observers As Object
    Private Shared _rowStateMapper As DataViewRowState()
    ''' <summary>
    ''' Trie position per container row index, -1 when the row is not registered; it grows through
    ''' the TrieIndex setter.
    ''' </summary>
    Private _trieIndexes As Integer()

    'The Main data container
    Friend ReadOnly _rows As New Trie(Of Object, TTrieValue)
#End Region

  End Class
End Namespace
