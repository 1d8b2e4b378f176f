Imports ObroFen.Common
Imports ObroFen.Data.ComponentModel
Imports ObroFen.Diagnostics
Imports System.Collections.Specialized
Imports System.Runtime.CompilerServices

Namespace Data.Collections.Generic
''' <summary>
''' Thread safe ordered collection of model columns.
''' </summary>
Partial Public NotInheritable Class ModelColumnCollection(Of TModelColumn As ModelColumn)
    Inherits Object
    Implements INotifyCollectionChanged
    Implements ICollection(Of TModelColumn)
    Implements IList(Of TModelColumn)
    Implements Interfaces.ISealable
    Implements Interfaces.IObserverContainerImpl

    ''' <summary>
    ''' Represents flag to set # of col
    ''' </summary>
    Private Const CountFlags As Int32 = &HFFFFFFF
    ''' <summary>
    ''' Represents flag to set to mark list sealed
    ''' </summary>
    Private Const IsSealedFlag As Int32 = &H80000000


    ''' <summary>
    ''' Represents col of col created as columns
    ''' </summary>
    Private Structure Entry
        ''' <summary>
        ''' Represents position in bucket
        ''' </summary>
        Friend HashCode As Int32
        ''' <summary>
        ''' Respresents position in bucket for strict case searching
        ''' </summary>
        Friend HashCodeCaseSensitive As Int32
        ''' <summary>
        ''' Represents position of next entry conflicting in bucket
        ''' </summary>
        Friend NextEntryIndex As Int32
        ''' <summary>
        ''' Represents position of next entry by strict case conflicting in bucket
        ''' </summary>
        Friend NextEntryIndexCaseSensitive As Int32
        ''' <summary>
        ''' Represents name of column
        ''' </summary>
        Friend ColumnName As String
    End Structure
    ''' <summary>
    ''' Initializes a column collection for a container
    ''' </summary>
    Public Sub New(ByVal container As ModelRowContainer)
        Me.Container = container
    End Sub
    ''' <summary>
    ''' Adds a new column at specified index pos
    ''' </summary>
    ''' <param name="column">New coulmn</param>
    Public Sub Add(ByVal column As TModelColumn) Implements ICollection(Of TModelColumn).Add
        Dim args As NotifyCollectionChangedEventArgs = Nothing
        SyncLock Me
            If (_register And IsSealedFlag) = 0 Then
                args = InsertCore(_register And CountFlags, column)
            End If
        End SyncLock
        ' Events are raised after the lock is released, so observers do not run while holding it.
        If (args IsNot Nothing) Then
            RaiseEvent CollectionChanged(Me, args)
        End If
    End Sub
    ''' <summary>
    ''' Reset col
    ''' </summary>
    Public Sub Clear() Implements ICollection(Of TModelColumn).Clear
        Dim args As NotifyCollectionChangedEventArgs
        SyncLock Me
            args = ClearCore(_register And CountFlags)
        End SyncLock
        If (args IsNot Nothing) Then
            RaiseEvent CollectionChanged(Me, args)
        End If
    End Sub
    ''' <summary>
    ''' Checks if exist a column in col
    ''' </summary>
    ''' <param name="column">Column to check</param>
    ''' <returns>True if contains column else False</returns>
    Public Function Contains(ByVal column As TModelColumn) As Boolean Implements ICollection(Of TModelColumn).Contains
        Dim found As Boolean
        SyncLock Me
            ' Membership is checked by reference at the column's own ColumnIndex, not by name, so
            ' a different column with the same name is not contained.
            found = (column IsNot Nothing) AndAlso (_buckets IsNot Nothing) AndAlso (column.Container Is Container) AndAlso (column.ColumnIndex >= 0) AndAlso (column.ColumnIndex < (_register And CountFlags)) AndAlso (ColumnBuffer(column.ColumnIndex) Is column)
        End SyncLock
        Return found
    End Function
    ''' <summary>
    ''' Copy col as is
    ''' </summary>
    ''' <param name="array">Destination</param>
    ''' <param name="arrayIndex">Position to start implace</param>
    Public Sub CopyTo(ByVal array() As TModelColumn, ByVal arrayIndex As Int32) Implements ICollection(Of TModelColumn).CopyTo
        SyncLock Me
            Dim columnCount As Int32 = (_register And CountFlags)
            If (columnCount = 0) Then Return
            ' The array needs room for Count columns from arrayIndex onward.
            If (arrayIndex = 0) Then
                System.Array.Copy(ColumnBuffer, array, columnCount)
            Else
                System.Array.Copy(ColumnBuffer, 0, array, arrayIndex, columnCount)
            End If
        End SyncLock
    End Sub
    ''' <summary>
    ''' Count of column in col
    ''' </summary>
    ''' <value>Count of column in col</value>
    ''' <returns>Count of column in col</returns>
    Public ReadOnly Property Count As Int32 Implements ICollection(Of TModelColumn).Count
        Get
            ' The low 28 bits of _register (CountFlags) hold the column count, and bit 31
            ' (IsSealedFlag) marks the seal. Other bits, such as UniqueHashCodesFlag, sit
            ' alongside them.
            Return (_register And CountFlags)
        End Get
    End Property
    ''' <summary>
    ''' Indicates sealing state
    ''' </summary>
    ''' <value>True if seal all else False</value>
    ''' <returns>True if seal all else False</returns>
    Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of TModelColumn).IsReadOnly
        Get
            Return (_register And IsSealedFlag) <> 0
        End Get
    End Property
    ''' <summary>
    ''' Removes a column
    ''' </summary>
    ''' <param name="column">Column to remove</param>
    ''' <returns>True if is removed else False</returns>
    Public Function Remove(ByVal column As TModelColumn) As Boolean Implements ICollection(Of TModelColumn).Remove
        Dim args As NotifyCollectionChangedEventArgs
        SyncLock Me
            ' A sealed collection, or a column not in it, gives False and raises no event.
            args = If((((_register And IsSealedFlag) = 0) AndAlso Contains(column)), RemoveAtCore(column.ColumnIndex), Nothing)
        End SyncLock
        If (args IsNot Nothing) Then
            RaiseEvent CollectionChanged(Me, args)
            Return True
        End If
        Return False
    End Function
    Private Iterator Function AsEnumerable() As IEnumerable(Of TModelColumn)
        For colIndex As Int32 = 0 To (_register And CountFlags) - 1
            Yield ColumnBuffer(colIndex)
        Next
    End Function
    ''' <summary>
    ''' Returns an enumerator that iterates col
    ''' of col in this collection
    ''' </summary>
    ''' <returns>A System.Collections.Generic.IEnumerator(Of ModelColumn) that can iterate
    ''' through the columns in col</returns>
    Public Function GetEnumerator() As IEnumerator(Of TModelColumn) Implements IEnumerable(Of TModelColumn).GetEnumerator
        Return AsEnumerable.GetEnumerator
    End Function
    ''' <summary>
    ''' Returns an enumerator that iterates col
    ''' of col in this collection
    ''' </summary>
    ''' <returns>A System.Collections.Generic.IEnumerator(Of ModelColumn) that can iterate
    ''' through the columns in col</returns>
    Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
    ''' <summary>
    ''' Access column in col
    ''' </summary>
    ''' <param name="index">Index of column</param>
    ''' <value>Indexes begin at 0</value>
    ''' <returns>Column at index pos</returns>
    Private Property IList_Item(ByVal index As Int32) As TModelColumn Implements IList(Of TModelColumn).Item
        Get
            SyncLock Me
                If ((_buckets Is Nothing) OrElse (index < 0) OrElse (index >= (_register And CountFlags))) Then _
                    Throw New IndexOutOfRangeException()
                Return ColumnBuffer(index)
            End SyncLock
        End Get
        Set(ByVal value As TModelColumn)
            Dim args As NotifyCollectionChangedEventArgs = Nothing
            SyncLock Me
                If (value IsNot Nothing) AndAlso (_register And IsSealedFlag) = 0 Then
                    ' A column with no container is inserted. One already in this collection is
                    ' moved to the clamped index. Any other column, a null value or a sealed
                    ' collection changes nothing.
                    If (value.Container Is Nothing) Then
                        args = InsertCore(index, value)
                    ElseIf (Contains(value)) Then
                        args = MoveCore(value.ColumnIndex, Math.Min(Math.Max(0, index), _register And CountFlags))
                    End If
                End If
            End SyncLock
            If (args IsNot Nothing) Then
                RaiseEvent CollectionChanged(Me, args)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Search first occurency of column in col
    ''' </summary>
    ''' <param name="column">Column to locate</param>
    ''' <returns>Indexes begin at 0</returns>
    Public Function IndexOf(ByVal column As TModelColumn) As Int32 Implements IList(Of TModelColumn).IndexOf
        Return If(Contains(column), column.ColumnIndex, -1)
    End Function
    ''' <summary>
    ''' Add column to collection at specified pos
    ''' </summary>
    ''' <param name="index">New coulmn index</param>
    ''' <param name="column">New coulmn</param>
    Public Sub Insert(ByVal index As Int32, ByVal column As TModelColumn) Implements IList(Of TModelColumn).Insert
        Dim args As NotifyCollectionChangedEventArgs = Nothing
        SyncLock Me
            If (_register And IsSealedFlag) = 0 Then
                args = InsertCore(index, column)
            End If
        End SyncLock
        If (args IsNot Nothing) Then
            RaiseEvent CollectionChanged(Me, args)
        End If
    End Sub
    ''' <summary>
    ''' Remove an column at specified pos in col
    ''' </summary>
    ''' <param name="index">zero base index of colum to be removed</param>
    Public Sub RemoveAt(ByVal index As Int32) Implements IList(Of TModelColumn).RemoveAt
        Dim args As NotifyCollectionChangedEventArgs = Nothing
        SyncLock Me
            ' The index is checked before the seal, so an index outside the range throws even when
            ' the collection is sealed.
            If (index < 0) OrElse (index >= (_register And CountFlags)) Then _
                Throw New IndexOutOfRangeException()
            If (_register And IsSealedFlag) = 0 Then
                args = RemoveAtCore(index)
            End If
        End SyncLock
        If (args IsNot Nothing) Then
            RaiseEvent CollectionChanged(Me, args)
        End If
    End Sub
    ''' <summary>
    ''' Subscribe or unsubscribe on column collection change notification.
    ''' A handler whose target is an observer registers the observer itself,
    ''' any other handler is registered as delegate.
    ''' </summary>
    Public Custom Event CollectionChanged As NotifyCollectionChangedEventHandler Implements INotifyCollectionChanged.CollectionChanged
        AddHandler(ByVal value As NotifyCollectionChangedEventHandler)
            SyncLock Me
                If value IsNot Nothing Then
                    ' A handler whose target is an IObserver is stored as that observer, so it
                    ' receives ColumnCollectionChanged instead of the delegate call.
                    AddObserverCore(If(TypeOf value.Target Is IObserver, value.Target, value))
                End If
            End SyncLock
        End AddHandler
        RemoveHandler(ByVal value As NotifyCollectionChangedEventHandler)
            SyncLock Me
                RemoveObserverCore(If(TypeOf value.Target Is IObserver, value.Target, value))
            End SyncLock
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As NotifyCollectionChangedEventArgs)
            ' _observers is read once. AddObserverCore always stores a new array rather than
            ' writing into the current one, so a raise already running walks a stable list.
            Dim observer As Object = _observers
            If (observer IsNot Nothing) Then
                If (TypeOf observer Is Object()) Then
                    Dim observers As Object() = CType(observer, Object())
                    For i As Int32 = 0 To observers.Length - 1
                        OnCollectionChanged(observers(i), e)
                    Next
                Else
                    OnCollectionChanged(observer, e)
                End If
            End If
        End RaiseEvent
    End Event
    ''' <summary>
    ''' Represents the method that will handle column changing events apply change in col 
    ''' </summary>
    ''' <param name="observer">Applies change in log</param>
    ''' <param name="e">Event data</param>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Sub OnCollectionChanged(ByVal observer As Object, ByVal e As NotifyCollectionChangedEventArgs)
        ' Exceptions from one observer are swallowed, so the remaining observers are still
        ' notified.
        Try
            If (TypeOf observer Is NotifyCollectionChangedEventHandler) Then
                CType(observer, NotifyCollectionChangedEventHandler).Invoke(Me, e)
            Else
                CType(observer, IObserver).ColumnCollectionChanged(Me, e)
            End If
        Catch
            'Cannot handle incident.
        End Try
    End Sub
    ''' <summary>
    ''' Add an observer of change notification of all column in collection unique.
    ''' </summary>
    ''' <param name="observer">The handler to add to list</param>
    Public Sub AddObserver(ByVal observer As IObserver)
        SyncLock (Me)
            AddObserverCore(observer)
        End SyncLock
    End Sub
    ''' <summary>
    ''' Retuns an Collection of colum change notification observers from Table
    ''' </summary>
    ''' <returns>An array of listeners</returns>
    Public Iterator Function GetObservers() As IEnumerable
        ' Walks observers breadth first and descends into every observer that is itself an
        ' IObserverContainerImpl.
        Dim observer As Object = Nothing
        Dim observers As Object() = Nothing
        Dim containers As New Queue(Of Interfaces.IObserverContainerImpl)
        containers.Enqueue(Me)
        While (containers.Count <> 0)
            Dim observerCount As Int32 = containers.Dequeue().GetObservers(observer, observers)
            If (observerCount = 1) Then
                If (TypeOf observer Is Interfaces.IObserverContainerImpl) Then
                    containers.Enqueue(DirectCast(observer, Interfaces.IObserverContainerImpl))
                End If
                Yield observer
            ElseIf (observerCount <> 0) Then
                For i As Int32 = 0 To observers.Length - 1
                    observer = observers(i)
                    If (TypeOf observer Is Interfaces.IObserverContainerImpl) Then
                        containers.Enqueue(DirectCast(observer, Interfaces.IObserverContainerImpl))
                    End If
                    Yield observer
                Next
            End If
        End While
    End Function
    ''' <summary>
    ''' Retuns an Collection of specified type change notification observers from Table
    ''' </summary>
    ''' <typeparam name="TObserver">The type of grabed observers.</typeparam> 
    ''' <returns>An array of listeners</returns>
    Public Iterator Function GetObservers(Of TObserver)() As IEnumerable(Of TObserver)
        Dim observer As Object = Nothing
        Dim observers As Object() = Nothing
        Dim containers As New Queue(Of Interfaces.IObserverContainerImpl)
        containers.Enqueue(Me)
        While (containers.Count <> 0)
            Dim observerCount As Int32 = containers.Dequeue().GetObservers(observer, observers)
            If (observerCount = 1) Then
                ' An observer of type TObserver is yielded but not descended into, even when it is
                ' also a container.
                If (TypeOf observer Is TObserver) Then
                    Yield CType(observer, TObserver)
                ElseIf (TypeOf observer Is Interfaces.IObserverContainerImpl) Then
                    containers.Enqueue(DirectCast(observer, Interfaces.IObserverContainerImpl))
                End If
            ElseIf (observerCount <> 0) Then
                For i As Int32 = 0 To observers.Length - 1
                    observer = observers(i)
                    If (TypeOf observer Is TObserver) Then
                        Yield CType(observer, TObserver)
                    ElseIf (TypeOf observer Is Interfaces.IObserverContainerImpl) Then
                        containers.Enqueue(DirectCast(observer, Interfaces.IObserverContainerImpl))
                    End If
                Next
            End If
        End While
    End Function
    ''' <summary>
    ''' Return an array of observers(Framework protection)
    ''' </summary>
    ''' <param name="observer">If single observer case</param>
    ''' <param name="observers">Array of observers</param>
    ''' <returns>Count of observers</returns>
    Private Function GetObservers(ByRef observer As Object, ByRef observers() As Object) As Int32 Implements Interfaces.IObserverContainerImpl.GetObservers
        ' The returned array is the live storage, so callers must not write to it.
        If (_observers Is Nothing) Then
            Return 0
        ElseIf (TypeOf _observers Is Object()) Then
            observers = CType(_observers, Object())
            Return observers.Length
        Else
            observer = _observers
            Return 1
        End If
    End Function
    ''' <summary>
    ''' Indicates if the column col can be unseal
    ''' with the specific unseal key
    ''' </summary>
    ''' <value>True if col can be unseal with specific unseal key
    ''' else False</value>
    ''' <returns>True if col can be unseal with specific unseal key
    ''' else False</returns>
    Public ReadOnly Property CanUnseal As Boolean Implements Interfaces.ISealable.CanUnseal
        Get
            Return (_unsealKey IsNot Nothing)
        End Get
    End Property
    ''' <summary>
    ''' Indicates if the column col can be reseal
    ''' </summary>
    ''' <value>True if is seal else False</value>
    ''' <returns>True if is seal else False</returns>
    Public ReadOnly Property IsSealed As Boolean Implements Interfaces.ISealable.IsSealed
        Get
            Return (_register And IsSealedFlag) <> 0
        End Get
    End Property
    ''' <summary>
    ''' Seal col of column
    ''' </summary>
    Public Sub Seal() Implements Interfaces.ISealable.Seal
        SyncLock Me
            _register = _register Or IsSealedFlag
        End SyncLock
    End Sub
    ''' <summary>
    ''' Reset/Release col
    ''' </summary>
    Public Sub Seal(ByVal unsealKey As Object) Implements Interfaces.ISealable.Seal
        SyncLock Me
            ' An already sealed collection keeps its existing key. Sealing with Nothing, or by
            ' Seal(), leaves no key, and then Unseal can never reopen the collection.
            If (Not IsSealed) Then
                Seal()
                _unsealKey = unsealKey
            End If
        End SyncLock
    End Sub
    ''' <summary>
    ''' Reset/Release col
    ''' </summary>
    Public Sub Unseal(ByVal key As Object) Implements Interfaces.ISealable.Unseal
        SyncLock Me
            ' The stored key's Equals decides. A successful unseal also drops the key.
            If (_unsealKey IsNot Nothing) AndAlso ((_unsealKey.Equals(key))) Then
                _register = _register And (Not IsSealedFlag)
                _unsealKey = Nothing
            End If
        End SyncLock
    End Sub
    ''' <summary>
    ''' Add new observer
    ''' </summary>
    ''' <param name="observer">The handler to add to list</param>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Sub AddObserverCore(ByVal observer As Object)
        ' _observers holds Nothing, a single observer, or an Object() once there are two or more.
        ' A null observer is ignored.
        If observer IsNot Nothing Then
            If (_observers Is Nothing) Then
                'First observer
                _observers = observer
            ElseIf (TypeOf _observers Is Object()) Then
                Dim observers As Object() = CType(_observers, Object())
                Dim observerCount As Int32 = observers.Length
                ' ReDim Preserve allocates a new array, so the array a running raise is walking is
                ' not written to.
                ReDim Preserve observers(0 To observerCount)
                observers(observerCount) = observer
                'Add new observer.
                _observers = observers
            Else
                _observers = New Object() {_observers, observer}
            End If
        End If
    End Sub
    ''' <summary>
    ''' A sealed collection is left unchanged and no event is raised.
    ''' </summary>
    Private Function ClearCore(ByVal columnCount As Int32) As NotifyCollectionChangedEventArgs
        If ((_register And IsSealedFlag) = 0) Then
            'Cancel usage
            If _pKeyColumn IsNot Nothing Then
                ' The unique index made for the primary key is dropped together with the key
                ' column.
                Container.IndexContainer.RemoveUniqueIndex(_pKeyColumn)
                _pKeyColumn = Nothing
            End If
            _buildInNestedRelationColumns.Clear()
            ' ColumnIndex -1 marks each column as outside any collection.
            For i As Int32 = 0 To columnCount - 1
                ColumnBuffer(i).ColumnIndex = -1
            Next
            ' Dropping the arrays makes the next insert create the 17-slot tables again. Only the
            ' count bits of _register are reset.
            _buckets = Nothing
            _bucketsCaseSensitive = Nothing
            _entries = Nothing
            ColumnBuffer = Nothing
            'Register := Count zero
            _register = _register And Not CountFlags
            'Advise
            Return New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset)
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Searchs a column by name in this collection.
    ''' </summary>
    ''' <param name="columnName">The name of column sentitive case</param>
    ''' <value>Column name is case insensitive</value>
    ''' <returns> Returns Nothing (null) if colName is not found, 
    ''' otherwise it returns the asociated column. </returns>
    <IndexerName("Column")>
    Default Public ReadOnly Property Item(ByVal columnName As String) As TModelColumn
        Get
            ' Lookup uses two sets of chains over the same entries. The case-sensitive chains,
            ' keyed by String.GetHashCode, are searched first. The case-insensitive chains, keyed
            ' by PropertyNameEqualityComparer, are searched next. Both are searched under the
            ' lock. A null or empty name, or an empty collection, gives Nothing.
            SyncLock Me
            If ((_buckets Is Nothing) OrElse (String.IsNullOrEmpty(columnName))) Then Return Nothing
            Dim entries() As Entry = _entries
            'Check if column is mapped to BD
            Dim hash As Int32 = columnName.GetHashCode()
            Dim bucket As Int32 = ((hash And Int32.MaxValue) Mod _bucketsCaseSensitive.Length)
            Dim entryIndex As Int32 = _bucketsCaseSensitive(bucket)
            While (entryIndex <> -1)
                If (entries(entryIndex).HashCodeCaseSensitive = hash) Then
                    ' While UniqueHashCodesFlag is set in _register, a matching case-sensitive
                    ' hash is accepted without comparing the strings. InsertCore clears the flag
                    ' when two entries of one chain share a hash.
                    If (((_register And UniqueHashCodesFlag) <> 0) OrElse (columnName.Equals(entries(entryIndex).ColumnName))) Then
                        Return ColumnBuffer(entryIndex)
                    End If
                End If
                entryIndex = entries(entryIndex).NextEntryIndexCaseSensitive
            End While
            ' This fallback compares with OrdinalIgnoreCase, so a name differing only in letter
            ' case still finds the column.
                hash = PropertyNameEqualityComparer.GetHashCode(columnName)
                bucket = ((hash And Int32.MaxValue) Mod _buckets.Length)
                entryIndex = _buckets(bucket)
                While (entryIndex <> -1)
                    If ((entries(entryIndex).HashCode = hash) AndAlso (StringComparer.OrdinalIgnoreCase.Compare(columnName, entries(entryIndex).ColumnName) = 0)) Then
                        Return ColumnBuffer(entryIndex)
                    End If
                    entryIndex = entries(entryIndex).NextEntryIndex
                End While
            End SyncLock
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Copy thread safe way the current columns at get on col.
    ''' </summary>
    ''' <value>Returns a thread-safe list of columns present in this collection</value>
    ''' <returns>Returns a thread-safe list of columns present in this collection</returns>
    Public ReadOnly Property Columns As TModelColumn()
        Get
            ' A new array is returned on each call, so later changes to the collection do not
            ' affect it.
            Return ToArray()
        End Get
    End Property
    ''' <summary>
    ''' Compare observers in .1
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Shared Function CompareObservers(ByVal x As Object, ByVal y As Object) As Boolean
        Try
            ' Equals is used because two distinct delegate instances with the same target and
            ' method compare equal. A thrown exception counts as no match.
            Return ((x Is y OrElse (If(x Is Nothing, y.Equals(x), x.Equals(y))))) 'Cause Multicast
        Catch
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Checks if exist a column by the name in col or not.
    ''' Sentitive case
    ''' </summary>
    ''' <param name="columnName">The name of the column to check</param>
    ''' <returns>True if exist column name in col else false or unset column</returns>
    Public Function ContainsColumn(ByVal columnName As String) As Boolean
        ' Like the indexer, this tries an exact match and then a case-insensitive one, so True is
        ' also returned for a name that differs only in case. Both chains are walked under the lock.
        SyncLock Me
        If (String.IsNullOrEmpty(columnName)) OrElse (_buckets Is Nothing) Then
            Return False
        Else
            'Check if column is mapped to BD
            Dim hash As Int32 = columnName.GetHashCode()
            Dim bucket As Int32 = ((hash And Int32.MaxValue) Mod (_bucketsCaseSensitive.Length))
            Dim entryIndex As Int32 = _bucketsCaseSensitive(bucket)
            While (entryIndex <> -1)
                If (_entries(entryIndex).HashCodeCaseSensitive = hash) AndAlso (columnName.Equals(_entries(entryIndex).ColumnName)) Then
                    Return True
                End If
                entryIndex = _entries(entryIndex).NextEntryIndexCaseSensitive
            End While
            hash = PropertyNameEqualityComparer.GetHashCode(columnName)
                bucket = ((hash And Int32.MaxValue) Mod (_buckets.Length))
                entryIndex = _buckets(bucket)
                While (entryIndex <> -1)
                    If (_entries(entryIndex).HashCode = hash) AndAlso (StringComparer.OrdinalIgnoreCase.Compare(columnName, _entries(entryIndex).ColumnName) = 0) Then
                        Return True
                    End If
                    entryIndex = _entries(entryIndex).NextEntryIndex
                End While
        End If
        End SyncLock
        Return False
    End Function
    ''' <summary>
    ''' Copies each column without its filters into another collection
    ''' </summary>
    ''' <param name="columns">Destination collection</param>
    Public Sub CopyTo(ByVal columns As ModelColumnCollection(Of TModelColumn))
        For Each column As TModelColumn In Me
            ' Each column is copied with its filters cleared. Add skips a copy whose name already
            ' exists in the destination in any letter case.
            column = DirectCast(column.Copy, TModelColumn)
            column.Filters.Clear()
            columns.Add(column)
        Next
    End Sub
    ''' <summary>
    ''' Free a BuildInEntry
    ''' </summary>
    ''' <param name="entryIndex">BuildInEntry</param>
    ''' <param name="previousEntryIndex">Previous BuildInEntry</param>
    ''' <param name="bucketIndex">BuildInEntry hascode</param>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Sub Free(ByVal entryIndex As Int32, ByVal previousEntryIndex As Int32, ByVal bucketIndex As Int32, ByVal previousEntryIndexCaseSensitive As Int32, ByVal bucketIndexCaseSensitive As Int32)
        ' A previous index of -1 means the entry heads its bucket, so the bucket itself is
        ' repointed to the next entry.
        If (previousEntryIndex = -1) Then
            'Has no previous entry.Is first one.
            _buckets(bucketIndex) = _entries(entryIndex).NextEntryIndex
        Else
            'Replace link between previous and next link by a link between previous and next's next.
            _entries(previousEntryIndex).NextEntryIndex = _entries(entryIndex).NextEntryIndex
        End If
        If (previousEntryIndexCaseSensitive = -1) Then
            'Has no previous entry.Is first one.
            _bucketsCaseSensitive(bucketIndexCaseSensitive) = _entries(entryIndex).NextEntryIndexCaseSensitive
        Else
            'Replace link between previous and next link by a link between previous and next's next.
            _entries(previousEntryIndexCaseSensitive).NextEntryIndexCaseSensitive = _entries(entryIndex).NextEntryIndexCaseSensitive
        End If
    End Sub
    Private ReadOnly _buildInNestedRelationColumns As New HashSet(Of Interfaces.IBuildInNestedRelationColumn)
    Public Function GetBuildInNestedRelationColumns() As Interfaces.IBuildInNestedRelationColumn()
        Return _buildInNestedRelationColumns.ToArray()
    End Function
    Public Function GetBuildInNestedRelationColumns(Of TItem As TModelColumn)() As TItem()
        Dim itemCount As Int32 = _buildInNestedRelationColumns.Count
        Dim items As New List(Of TItem)(itemCount)
        ' HashSet enumeration order is not defined, so the order of the result is not fixed.
        For Each item As Interfaces.IBuildInNestedRelationColumn In _buildInNestedRelationColumns
            If (TypeOf item Is TItem) Then items.Add(DirectCast(item, TItem))
        Next
        Return items.ToArray
    End Function
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Function GetPreviousEntryIndex(ByVal column As TModelColumn, ByVal bucketIndex As Int32) As Int32
        ' Columns are matched by reference. The result is -1 both for a chain head and for a
        ' column not found in the chain.
        If (_entries IsNot Nothing) Then
            Dim entryIndex As Int32 = _buckets(bucketIndex)
            Dim entryPrevIndex As Int32 = -1
            While (entryIndex <> -1)
                If (ColumnBuffer(entryIndex) Is column) Then
                    Return entryPrevIndex
                End If
                entryPrevIndex = entryIndex
                entryIndex = _entries(entryIndex).NextEntryIndex
            End While
        End If
        Return -1
    End Function
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Function GetPreviousEntryIndexCaseSensitive(ByVal column As TModelColumn, ByVal bucketIndex As Int32) As Int32
        If (_entries IsNot Nothing) Then
            Dim entryIndex As Int32 = _bucketsCaseSensitive(bucketIndex)
            Dim entryPrevIndex As Int32 = -1
            While (entryIndex <> -1)
                If (ColumnBuffer(entryIndex) Is column) Then
                    Return entryPrevIndex
                End If
                entryPrevIndex = entryIndex
                entryIndex = _entries(entryIndex).NextEntryIndexCaseSensitive
            End While
        End If
        Return -1
    End Function
    Public ReadOnly Property HashCode(ByVal index As Int32) As Int32
        Get
            SyncLock Me
                If ((_buckets Is Nothing) OrElse (index < 0) OrElse (index >= (_register And CountFlags))) Then _
                    Throw New IndexOutOfRangeException()
                Return _entries(index).HashCode
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property HashCode(ByVal column As ModelColumn) As Int32
        Get
            'This method is internaly used. Not resize and cannot be null
            SyncLock Me
                ' A column that is not contained gets the hash InsertCore would store for its
                ' name.
                If Contains(DirectCast(column, TModelColumn)) Then Return _entries(column.ColumnIndex).HashCode
                Return PropertyNameEqualityComparer.GetHashCode(column._name)
            End SyncLock
        End Get
    End Property
    Private Function InsertCore(ByVal index As Int32, ByVal column As TModelColumn) As NotifyCollectionChangedEventArgs
        ' Only a column with no container, or one already belonging to this container, is taken.
        ' Any other column gives Nothing and no event.
        If (column.Container Is Nothing OrElse column.Container Is Container) Then
            ' The target index is clamped to 0..Count. The column is always appended first and
            ' then moved into place.
            index = Math.Min(Math.Max(0, index), _register And CountFlags)
            'Resized if needed
            Dim bucketsLength As Int32 = If(_entries Is Nothing, Resize(), _entries.Length)
            'Compute the bucket position
            Dim columnHashCode As Int32 = PropertyNameEqualityComparer.GetHashCode(column._name)
            ' The case-insensitive hash is looked up first to reject a name that already exists in
            ' any letter case. No event is raised for such a duplicate.
            Dim bucket As Int32 = ((columnHashCode And Int32.MaxValue) Mod bucketsLength)
            'This collection is changing and index come directly from code.
            Dim colIndex As Int32 = (_register And CountFlags)
            'Check if item already exist 
            Dim curEntryIndex As Int32 = _buckets(bucket)
            Dim columnName As String = column._name
            While (curEntryIndex <> -1)
                If (_entries(curEntryIndex).HashCode = columnHashCode) Then
                    If (StringComparer.OrdinalIgnoreCase.Compare(columnName, _entries(curEntryIndex).ColumnName) = 0) Then
                        Return Nothing
                    End If
                End If
                curEntryIndex = _entries(curEntryIndex).NextEntryIndex
            End While
            'Check for resize
            If (colIndex = bucketsLength) Then
                ' A full table is grown before the append, and the bucket is recomputed for the
                ' new length.
                bucketsLength = Resize()
                bucket = ((columnHashCode And Int32.MaxValue) Mod bucketsLength)
            End If
            'Append 
            'Add column in buffer and register
            _register += 1
            ' The count in _register is raised before the slot is filled. colIndex keeps the slot
            ' number.
            ColumnBuffer(colIndex) = column
            _entries(colIndex).HashCode = columnHashCode
            _entries(colIndex).NextEntryIndex = _buckets(bucket)
            _buckets(bucket) = colIndex
            'Register it
            RegisterColumn(column, colIndex)
            'Create a link
            'New place same bucket.(Deny quick rebuild)(Optimized)
            'Compute the bucket position
            columnHashCode = columnName.GetHashCode
            ' The same entry is also linked into the case-sensitive chain. That chain uses
            ' String.GetHashCode and the same bucket count.
            bucket = ((columnHashCode And Int32.MaxValue) Mod bucketsLength)
            'Associate the case sesitive version of the previous filled entry
            _entries(colIndex).HashCodeCaseSensitive = columnHashCode
            _entries(colIndex).NextEntryIndexCaseSensitive = _bucketsCaseSensitive(bucket)
            _bucketsCaseSensitive(bucket) = colIndex
            'Associate name
            _entries(colIndex).ColumnName = columnName
            'Everything not equal is unique even if colIndex=-1,
            'therefor we check everthing equal but specificly for our probe(colIndex)
            curEntryIndex = _entries(colIndex).NextEntryIndexCaseSensitive
            While (curEntryIndex <> -1)
                If (_entries(curEntryIndex).HashCodeCaseSensitive = columnHashCode) Then
                    ' (x Or F) Xor F clears F whatever its current state. From this point
                    ' case-sensitive lookups compare the names.
                    _register = (_register Or UniqueHashCodesFlag) Xor UniqueHashCodesFlag
                    Exit While
                End If
                curEntryIndex = _entries(curEntryIndex).NextEntryIndexCaseSensitive
            End While
            'Correct position
            If (colIndex <> index) Then MoveCore(colIndex, index)
            'Advise
            Return New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Add, column, index)
        End If
        ' The Move event args from MoveCore are not returned. Observers get only the Add at the
        ' final index.
        Return Nothing
    End Function
    ''' <summary>
    ''' Moves the column at oldIndex to newIndex
    ''' </summary>
    ''' <param name="oldIndex">Current index of the column</param>
    ''' <param name="newIndex">Target index of the column</param>
    Public Sub Move(ByVal oldIndex As Int32, ByVal newIndex As Int32)
        Dim args As NotifyCollectionChangedEventArgs
        SyncLock Me
            If (oldIndex < 0) OrElse (oldIndex >= (_register And CountFlags)) Then _
                Throw New IndexOutOfRangeException()
            ' Only oldIndex is validated. newIndex is clamped to 0..Count - 1.
            args = MoveCore(oldIndex, Math.Min(Math.Max(0, newIndex), (_register And CountFlags) - 1))
        End SyncLock
        If (args IsNot Nothing) Then
            RaiseEvent CollectionChanged(Me, args)
        End If
    End Sub
    ''' <summary>
    ''' Swap column at oldEntryIndex with the column newEntryIndex
    ''' </summary>
    ''' <param name="oldEntryIndex">First entry index to swap column</param>
    ''' <param name="newEntryIndex">Other entry index to swap column</param>
    Private Function MoveCore(ByVal oldEntryIndex As Int32, ByVal newEntryIndex As Int32) As NotifyCollectionChangedEventArgs
        ' A move to the same index gives Nothing, so no event is raised.
        If (oldEntryIndex <> newEntryIndex) Then
            Return New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Move, UpdateBucketsAndEntries(oldEntryIndex, newEntryIndex), newEntryIndex, oldEntryIndex)
        End If
        Return Nothing
    End Function
    Public ReadOnly Property PKeyColumn As TModelColumn
        Get
            Return _pKeyColumn
        End Get
    End Property
    Private Sub RegisterColumn(ByVal column As TModelColumn, ByVal columnIndex As Int32)
        ' Only the first IsPKey column becomes the key, and its unique index is created if absent.
        ' IsPKey is cleared on any later column.
        If (column.IsPKey AndAlso _pKeyColumn Is Nothing) Then
            _pKeyColumn = column
            column.Container = Container
            column.ColumnIndex = columnIndex
            If Not Container.IndexContainer.ContainsUniqueIndex(_pKeyColumn) Then
                Container.IndexContainer.GetUniqueIndex(_pKeyColumn)
            End If
        Else
            column.IsPKey = False
            column.Container = Container
            column.ColumnIndex = columnIndex
        End If
        If (TypeOf column Is Interfaces.IBuildInNestedRelationColumn) Then
            _buildInNestedRelationColumns.Add(DirectCast(column, Interfaces.IBuildInNestedRelationColumn))
        End If
    End Sub
    ''' <summary>
    ''' The count is lowered first, so columnCount is now the index of the last used slot.
    ''' </summary>
    Private Function RemoveAtCore(ByVal entryIndex As Int32) As NotifyCollectionChangedEventArgs
        'Check if the column collection contains the column
        'Request for remove flushes ContainsUniqueIndex cache.
        _register -= 1
        Dim columnCount As Int32 = (_register And CountFlags)
        ' Removing the last column clears everything, so the next insert re-creates the 17-slot
        ' tables. ClearCore(1) resets the ColumnIndex of slot 0 only.
        If (columnCount = 0) Then
            'Reset
            Return ClearCore(1)
        Else
            'Retrieve the column
            Dim column As TModelColumn = ColumnBuffer(entryIndex)
            'Retrieve removed index by column
            Dim bucketIndex As Int32 = (_entries(entryIndex).HashCode And Int32.MaxValue) Mod _buckets.Length
            Dim bucketIndexCaseSensitive As Int32 = (_entries(entryIndex).HashCodeCaseSensitive And Int32.MaxValue) Mod _bucketsCaseSensitive.Length
            ' The entry is unlinked from both chains before the shift, while its bucket indices
            ' still hold.
            Free(entryIndex, GetPreviousEntryIndex(column, bucketIndex), bucketIndex, GetPreviousEntryIndexCaseSensitive(column, bucketIndexCaseSensitive), bucketIndexCaseSensitive)
            ' Moving the removed slot to the end shifts every later entry down by one and fixes
            ' their links and ColumnIndex.
            If (entryIndex < columnCount) Then
                UpdateBucketsAndEntries(entryIndex, columnCount)
            End If
            ' The freed last slot is cleared, so the buffer holds no reference to the removed
            ' column.
            _entries(columnCount) = Nothing
            ColumnBuffer(columnCount) = Nothing
            'Unregister the column
            UnregisterColumn(column)
            Return New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Remove, column)
        End If
    End Function
    ''' <summary>
    ''' Remove an observer of change notification of all column in collection.
    ''' </summary>
    ''' <param name="observer">The handler to remove from list</param>
    Public Sub RemoveObserver(ByVal observer As IObserver)
        SyncLock (Me)
            RemoveObserverCore(observer)
        End SyncLock
    End Sub
    ''' <summary>
    ''' Resize internal row
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Function Resize() As Int32
        ' Resize creates the 17-slot tables when none exist. Otherwise it grows only when the
        ' count equals a size in the table below, which is the case when InsertCore finds every
        ' slot full. The returned length is used both as the bucket count and as the capacity of
        ' the entries and ColumnBuffer.
        Dim newSize As Int32
        If (_entries Is Nothing) Then
            'Column 16&1
            _entries = New Entry(17 - 1) {}
            _buckets = New Int32(17 - 1) {}
            CommonFunctions.MemSet(_buckets, 255)
            _bucketsCaseSensitive = New Int32(17 - 1) {}
            CommonFunctions.MemSet(_bucketsCaseSensitive, 255)
            ColumnBuffer = New TModelColumn(17 - 1) {}
            Return 17
        Else
            ' Each size is an odd number a little over twice the previous one, for example 17 to
            ' 37 and 37 to 79. The count must match a listed size exactly for growth to happen.
            Select Case _register And CountFlags
                Case 17
                    newSize = 37
                Case 37
                    newSize = 79
                Case 79
                    newSize = 163
                Case 163
                    newSize = 331
                Case 331
                    newSize = 673
                Case 673
                    newSize = 1361
                Case 1361
                    newSize = 2729
                Case 2729
                    newSize = 5471
                Case 5471
                    newSize = 10949
                Case 10949
                    newSize = 21911
                Case 21911
                    newSize = 43853
                Case 43853
                    newSize = 87719
                Case 87719
                    newSize = 175447
                Case 175447
                    newSize = 350899
                Case 350899
                    newSize = 701819
                Case 701819
                    newSize = 1403641
                Case 1403641
                    newSize = 2807303
                Case 2807303
                    newSize = 5614657
                Case 5614657
                    newSize = 11229331
                Case 11229331
                    newSize = 22458671
                Case 22458671
                    newSize = 44917381
                Case 44917381
                    newSize = 89478481
                Case 89478481
                    newSize = Int32.MaxValue
                Case Else
                    ' Any count not in the table leaves every array as it is and returns the
                    ' current length.
                    Return _entries.Length
            End Select
            'Col bucket expected
            _buckets = New Int32(newSize - 1) {}
            ' Every bucket has to start at -1, the end-of-chain marker that lookups and relinking
            ' stop on.
            CommonFunctions.MemSet(_buckets, 255)
            _bucketsCaseSensitive = New Int32(newSize - 1) {}
            CommonFunctions.MemSet(_bucketsCaseSensitive, 255)
            'Tranfert buildin column at extented buffer
            Dim newValues(newSize - 1) As TModelColumn
            Array.Copy(ColumnBuffer, newValues, ColumnBuffer.Length)
            ColumnBuffer = newValues
            'Tranfert col to extented col
            Dim newEntries(newSize - 1) As Entry
            ' All entries keep their index and are pushed back into fresh chains, because the
            ' bucket of each hash changes with the new length. Entries at lastColIndex and above
            ' stay empty.
            Dim lastColIndex As Int32 = (_register And CountFlags)
            Array.Copy(_entries, newEntries, _entries.Length)
            _entries = newEntries
            'Revaluate existing col pos(optimized)(Bucket prehash and Entries links update)
            'Step 2 by 2 because an update insert two col and size even count give 0 slack
            For i As Int32 = 0 To lastColIndex - 2 Step 2
                UpdateBucketAndEntry(i, newSize)
                UpdateBucketAndEntry(i + 1, newSize)
            Next
            ' The paired loop stops one short when the count is odd, and every size in the table
            ' is odd, so this call rehashes the last entry. With an even count that entry would be
            ' pushed into its chain twice.
            UpdateBucketAndEntry(lastColIndex - 1, newSize)
            Return newSize
        End If
    End Function
    ''' <summary>
    ''' Returns a copy of the columns in collection order.
    ''' </summary>
    ''' <returns>An array of the columns of the current collection.</returns>
    Public Function ToArray() As TModelColumn()
        Dim columnCount As Int32 = (_register And CountFlags)
        If (columnCount <> 0) Then
            Dim result(0 To columnCount - 1) As TModelColumn
            CopyTo(result, 0)
            Return result
        Else
            Return New TModelColumn() {}
        End If
    End Function
    ''' <summary>
    ''' Unregister and model column and entry
    ''' </summary>
    ''' <param name="column">Model column</param>
    Private Sub UnregisterColumn(ByVal column As TModelColumn)
        If (TypeOf column Is Interfaces.IBuildInNestedRelationColumn AndAlso _buildInNestedRelationColumns.Count <> 0) Then
            _buildInNestedRelationColumns.Remove(DirectCast(column, Interfaces.IBuildInNestedRelationColumn))
        End If
        If (column Is _pKeyColumn) Then
            Container.IndexContainer.RemoveUniqueIndex(_pKeyColumn)
            _pKeyColumn = Nothing
        End If
        ' ColumnIndex -1 makes Contains return False for this column.
        column.ColumnIndex = -1
    End Sub
    ''' <summary>
    ''' Desplace columns from OldEntryIndex to newEntryIndex
    ''' or
    ''' Desplace columns from newEntryIndex to OldEntryIndex
    ''' </summary>
    ''' <param name="oldEntryIndex">Entry index where the column is mapped</param>
    ''' <param name="newEntryIndex">Entry index where to move the column</param>
    Private Function UpdateBucketsAndEntries(ByVal oldEntryIndex As Int32, ByVal newEntryIndex As Int32) As TModelColumn
        ' Moves the column at oldEntryIndex to newEntryIndex and shifts the columns between by one
        ' place, keeping entry index, buffer position and ColumnIndex equal. Moving 2 to 5 shifts
        ' slots 3 to 5 down to 2 to 4. Moving 5 to 2 shifts slots 2 to 4 up to 3 to 5.
        Dim lBound As Int32
        Dim uBound As Int32
        'Move data
        Dim column As TModelColumn = ColumnBuffer(oldEntryIndex)
        Dim movedEntry As Entry
        ' Moving toward the end shifts the range down (offset -1). Moving toward the start shifts
        ' it up (offset 1).
        If (oldEntryIndex < newEntryIndex) Then
            'Column from bottom to top replace oldEntryIndex-1 by oldEntryIndex and shift until newEntryIndex
            'Backup lbound and uBound
            lBound = oldEntryIndex
            uBound = newEntryIndex
            'AppliesOffset
            movedEntry = UpdateBucketsAndEntries(oldEntryIndex, newEntryIndex, oldEntryIndex, newEntryIndex, -1)
            'Array.Copy is internaly vectorized, so do a bloc copy is always preferable.
            Array.Copy(_entries, (oldEntryIndex + 1), _entries, oldEntryIndex, (newEntryIndex - oldEntryIndex))
            Array.Copy(ColumnBuffer, (oldEntryIndex + 1), ColumnBuffer, oldEntryIndex, (newEntryIndex - oldEntryIndex))
        Else
            'Column from top to bottom replace newEntryIndex+1 by newEntryIndex and shift until oldEntryIndex
            lBound = newEntryIndex
            uBound = oldEntryIndex
            'AppliesOffset
            movedEntry = UpdateBucketsAndEntries(oldEntryIndex, newEntryIndex, newEntryIndex, oldEntryIndex, 1)
            'Array.Copy is internaly vectorized, so do a bloc copy is always preferable.
            Array.Copy(_entries, newEntryIndex, _entries, (newEntryIndex + 1), (oldEntryIndex - newEntryIndex))
            Array.Copy(ColumnBuffer, newEntryIndex, ColumnBuffer, (newEntryIndex + 1), (oldEntryIndex - newEntryIndex))
        End If
        'AplyOld
        _entries(newEntryIndex) = movedEntry
        'Applies new
        ColumnBuffer(newEntryIndex) = column
        'Recompute Column Index Consequence only[Step 2 by 2]
        For i As Int32 = lBound To uBound - 1 Step 2
            ' Every column from lBound to uBound changed position, so ColumnIndex is reset in
            ' pairs.
            ColumnBuffer(i).ColumnIndex = i
            ColumnBuffer((i + 1)).ColumnIndex = (i + 1)
        Next
        'Odd length colIndex stepped by one.(one last)
        If (((uBound - lBound) And 1) = 0) Then
            ' When the span is even the pairs stop before uBound.
            ColumnBuffer(uBound).ColumnIndex = uBound
        End If
        Return column
    End Function
    ''' <summary>
    ''' Relinks both hash chains for a move of one entry from oldEntryIndex to newEntryIndex while
    ''' the entries between them shift by offset. It runs before the block copy, so every index it
    ''' compares is still an old position. Example: moving 2 to 5 uses lBound 2, uBound 5 and offset
    ''' -1. Links to 3, 4 and 5 become 2, 3 and 4, and links to 2 become 5.
    ''' </summary>
    Private Function UpdateBucketsAndEntries(ByVal oldEntryIndex As Int32, ByVal newEntryIndex As Int32, ByVal lBound As Int32, ByVal uBound As Int32, ByVal offset As Int32) As Entry
        'if newEntryIndex > oldEntryIndex then prebucketPath <= if(offset=1)-> preBucket(increment)[oldEntryIndex..newEntryIndex][odd minvalue]else-> else preBucket(degressive)[0..Count-offset[]
        'if newEntryIndex < oldEntryIndex then preBucketPath <= if(offset=-1)-> preBucket(degressive)[newEntryIndex..oldEntryIndex][odd minvalue]else-> postBucket(increment)[newEntryIndex.. Count]
        'So path (preBucket or postBucket[minvalue..MaxValue] should be (lBound -2 untill lbound and uBound until uBound + 1) used depend of registerUpdate
        'Compute buckets bounds
        Dim columnCount As Int32 = _register And CountFlags
        Dim bucketsLength As Int32 = _buckets.Length
        ' These bucket heads are copied first. The loops below rewrite _buckets in place, and a
        ' rewritten head must not be mistaken for an old one.
        Dim oldBuckets() As Int32 = New Int32(bucketsLength - 1) {}
        Dim oldBucketsCaseSensitive() As Int32 = New Int32(bucketsLength - 1) {}
        Array.Copy(_buckets, oldBuckets, bucketsLength)
        Array.Copy(_bucketsCaseSensitive, oldBucketsCaseSensitive, bucketsLength)
        'Update prebucket col
        For i As Int32 = 0 To lBound - 2 Step 2
            UpdateEntry(i, oldEntryIndex, newEntryIndex, lBound, uBound, offset)
            UpdateEntry(i + 1, oldEntryIndex, newEntryIndex, lBound, uBound, offset)
        Next
        ' When lBound is odd the paired loop stops at lBound - 2, so lBound - 1 is done on its
        ' own.
        If (((lBound And 1) = 1)) Then
            UpdateEntry(lBound - 1, oldEntryIndex, newEntryIndex, lBound, uBound, offset)
        End If
        'Update bucketto bucket
        For i As Int32 = lBound To uBound - 1 Step 2
            UpdateBucketAndEntry(oldBuckets, oldBucketsCaseSensitive, i, bucketsLength, oldEntryIndex, newEntryIndex, lBound, uBound, offset)
            UpdateBucketAndEntry(oldBuckets, oldBucketsCaseSensitive, i + 1, bucketsLength, oldEntryIndex, newEntryIndex, lBound, uBound, offset)
        Next
        ' An even span leaves uBound out of the paired loop.
        If (((uBound - lBound) And 1) = 0) Then
            UpdateBucketAndEntry(oldBuckets, oldBucketsCaseSensitive, uBound, bucketsLength, oldEntryIndex, newEntryIndex, lBound, uBound, offset)
        End If
        'Update postbucket Col
        If (uBound < columnCount) Then
            For i As Int32 = uBound + 1 To columnCount - 2 Step 2
                UpdateEntry(i, oldEntryIndex, newEntryIndex, lBound, uBound, offset)
                UpdateEntry(i + 1, oldEntryIndex, newEntryIndex, lBound, uBound, offset)
            Next
            If (((columnCount - uBound) And 1) = 0) Then
                UpdateEntry(columnCount - 1, oldEntryIndex, newEntryIndex, lBound, uBound, offset)
            End If
        End If
        ' This is the moved entry with its links already rewritten. The caller stores it at
        ' newEntryIndex after the block copy.
        Return _entries(oldEntryIndex)
    End Function
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Sub UpdateBucketAndEntry(ByVal buckets() As Int32, ByVal bucketsCaseSensitive() As Int32, ByVal currentEntryIndex As Int32, ByVal length As Int32, ByVal oldEntryIndex As Int32, ByVal newEntryIndex As Int32, ByVal minNextEntryIndex As Int32, ByVal maxNextEntryIndex As Int32, ByVal offset As Int32)
        ' Bucket heads are matched against the copied arrays, while writes go to the live ones.
        ' Only a bucket headed by this entry changes: to newEntryIndex for the moved entry, and by
        ' offset for the others.
        Dim bucket As Int32 = ((_entries(currentEntryIndex).HashCode And Int32.MaxValue) Mod (length))
        'Update bucket 
        If (buckets(bucket) = currentEntryIndex) Then
            If (currentEntryIndex = oldEntryIndex) Then
                _buckets(bucket) = newEntryIndex
            Else
                _buckets(bucket) += offset
            End If
        End If
        bucket = ((_entries(currentEntryIndex).HashCodeCaseSensitive And Int32.MaxValue) Mod (length))
        'Update bucketCaseSensitive
        If (bucketsCaseSensitive(bucket) = currentEntryIndex) Then
            If (currentEntryIndex = oldEntryIndex) Then
                _bucketsCaseSensitive(bucket) = newEntryIndex
            Else
                _bucketsCaseSensitive(bucket) += offset
            End If
        End If
        UpdateEntry(currentEntryIndex, oldEntryIndex, newEntryIndex, minNextEntryIndex, maxNextEntryIndex, offset)
    End Sub
    ''' <summary>
    ''' Used only by Resize on freshly cleared buckets. Pushing the entry to the front of its chain
    ''' overwrites its old next links, so no unlinking is needed.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Sub UpdateBucketAndEntry(ByVal entryIndex As Int32, ByVal length As Int32)
        Dim bucket As Int32 = ((_entries(entryIndex).HashCode And Int32.MaxValue) Mod (length))
        _entries(entryIndex).NextEntryIndex = _buckets(bucket)
        _buckets(bucket) = entryIndex
        bucket = ((_entries(entryIndex).HashCodeCaseSensitive And Int32.MaxValue) Mod (length))
        _entries(entryIndex).NextEntryIndexCaseSensitive = _bucketsCaseSensitive(bucket)
        _bucketsCaseSensitive(bucket) = entryIndex
    End Sub
    ''' <summary>
    ''' Update column link
    ''' </summary>
    ''' <param name="column">Renamed column</param>
    Friend Function UpdateColumn(ByVal column As ModelColumn) As Boolean
        ' Called after a column's _name has changed. The entry stays at the same index and only
        ' its links, hashes and stored name are replaced. Any exception gives False.
        Try
            SyncLock Me
                Dim length As Int32 = _buckets.Length
                Dim columnIndex As Int32 = column.ColumnIndex
                Dim columnName As String = column._name
                ' A column that is not in this collection at its ColumnIndex is left alone and
                ' gives False.
                If (ColumnBuffer(columnIndex) Is column) Then
                    'Verify if not attending a existing column.
                    If (String.IsNullOrEmpty(columnName)) OrElse ContainsColumn(columnName) Then
                        ' The rename is undone when the new name is null, empty or already
                        ' present. ContainsColumn also matches the old stored name
                        ' case-insensitively, so a change of letter case only is undone too.
                        column._name = _entries(columnIndex).ColumnName
                    Else
                        'Free bucket
                        Dim entryHashCode As Int32 = _entries(columnIndex).HashCode
                        Dim bucket As Int32 = ((entryHashCode And Int32.MaxValue) Mod (length))
                        Dim bucketCaseSensitive As Int32 = ((_entries(columnIndex).HashCodeCaseSensitive And Int32.MaxValue) Mod (length))
                        Free(columnIndex, GetPreviousEntryIndex(DirectCast(column, TModelColumn), bucket), bucket, GetPreviousEntryIndexCaseSensitive(DirectCast(column, TModelColumn), bucketCaseSensitive), bucketCaseSensitive)
                        'Key link reasign to value
                        entryHashCode = PropertyNameEqualityComparer.GetHashCode(columnName)
                        bucket = ((entryHashCode And Int32.MaxValue) Mod (length))
                        ' The bucket count stays the same, since a rename never adds an entry.
                        _entries(columnIndex).HashCode = entryHashCode
                        _entries(columnIndex).NextEntryIndex = _buckets(bucket)
                        _buckets(bucket) = columnIndex
                        entryHashCode = columnName.GetHashCode()
                        bucket = ((entryHashCode And Int32.MaxValue) Mod (length))
                        _entries(columnIndex).HashCodeCaseSensitive = entryHashCode
                        _entries(columnIndex).NextEntryIndexCaseSensitive = _bucketsCaseSensitive(bucket)
                        _bucketsCaseSensitive(bucket) = columnIndex
                        _entries(columnIndex).ColumnName = columnName
                        Return True
                    End If
                End If
            End SyncLock
        Catch
            Return False
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Update curentEntryIndex by desplacing duplicated links from oldEntryIndex minNextEntry >old>= maxNextEntryIndex to newEntryIndex by
    ''' </summary>
    ''' <param name="currentEntryIndex">Entry to update</param>
    ''' <param name="oldEntryIndex">Former index of the moved entry</param>
    ''' <param name="newEntryIndex">New index of the moved entry</param>
    ''' <param name="minNextEntryIndex">Lowest shifted index</param>
    ''' <param name="maxNextEntryIndex">Highest shifted index</param>
    ''' <param name="offset">Shift applied to links in range</param>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Sub UpdateEntry(ByVal currentEntryIndex As Int32, ByVal oldEntryIndex As Int32, ByVal newEntryIndex As Int32, ByVal minNextEntryIndex As Int32, ByVal maxNextEntryIndex As Int32, ByVal offset As Int32)
        'Preventive bottleneck.
        'Update is fired only for named col, not for buildin colmns.
        Dim next1 As Int32 = _entries(currentEntryIndex).NextEntryIndex
        Dim next2 As Int32 = _entries(currentEntryIndex).NextEntryIndexCaseSensitive
        ' Only links are changed here. A link to the moved entry goes to its new index, and a link
        ' into the shifted range moves by offset. The equality test comes first because
        ' oldEntryIndex itself lies inside the range.
        If (next1 = oldEntryIndex) Then
            'OldEntryIndex is first 
            _entries(currentEntryIndex).NextEntryIndex = newEntryIndex
        ElseIf (next1 >= minNextEntryIndex) AndAlso (next1 <= maxNextEntryIndex) Then
            _entries(currentEntryIndex).NextEntryIndex += offset
        End If
        If (next2 = oldEntryIndex) Then
            'OldEntryIndex is first 
            _entries(currentEntryIndex).NextEntryIndexCaseSensitive = newEntryIndex
        ElseIf (next2 >= minNextEntryIndex) AndAlso (next2 <= maxNextEntryIndex) Then
            _entries(currentEntryIndex).NextEntryIndexCaseSensitive += offset
        End If
    End Sub

    ''' <summary>
    ''' Represents collection cursor for ColumnCollection
    ''' </summary>
    Private _entries() As Entry
    ''' <summary>
    ''' Represents collection of column index bucket
    ''' </summary>
    Private _buckets() As Int32
    ''' <summary>
    ''' Represents collection of column index bucket case sensitive
    ''' </summary>
    Private _bucketsCaseSensitive() As Int32
    ''' <summary>
    ''' Represents the columns in collection order
    ''' </summary>
    Friend ColumnBuffer() As TModelColumn
    ''' <summary>
    ''' Represents column column identifier
    ''' 0 )Index,Register and Unique
    ''' 0)Count of Column in ColumnCollection
    ''' 1)Column collection count and sealed state
    ''' </summary>
    Private _register As Int32 = UniqueHashCodesFlag
    ''' <summary>
    ''' Represents the column values that make up the uniq
    ''' </summary>
    Private _pKeyColumn As TModelColumn
    ''' <summary>
    ''' Represents the key to release a sealed column collection
    ''' </summary>
    Private _unsealKey As Object = Nothing
    ''' <summary>
    ''' Represents an atomic change listener safe linking
    ''' </summary>
    Private _observers As Object

    ''' <summary>
    ''' Represents the model container
    ''' </summary>
    Public ReadOnly Container As ModelRowContainer
End Class
End Namespace
