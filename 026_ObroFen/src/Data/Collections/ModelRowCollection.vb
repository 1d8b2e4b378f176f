' Keeps an ordered list of rows of a ModelRowContainer, storing for each position only the
' container row index and a hash-chain link, so a row's position is found through its bucket chain
' and the row itself is fetched on demand through Container.GetRow. _entries holds the slots in
' position order and _buckets holds the chain heads. Every positional change (insert at a
' position, move, removal from the middle) goes through UpdateBucketsAndEntries, which shifts
' slots and renumbers every chain link. Writers take WriteSyncObject and then Me, run the Allow*
' gates (plus primary-key checks and child-row cascades for a table's own row list), change the
' arrays in a *Core method, and raise notifications (preview handlers, then observers) after
' releasing Me. Count, the sealed flag and the pending-reset flag share the single integer
' _register; SuspendEvents can hold events back, and they are then replaced with one Reset.
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data.Indices
Imports ObroFen.Interfaces
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Namespace Data.Collections

    Partial Public Class ModelRowCollection
        Implements IList, ICollection(Of ModelRowBase), IEventLock, ITypedList, ISupportInitialize, ISealable, INotifyCollectionChanged, IObserverContainerImpl

        ''' <summary>
        ''' One slot of the position-ordered array: the slot's index in _entries is the row's
        ''' position in the collection, ContainerRowIndex says which container row it is, and
        ''' HashCode with NextEntryIndex link the slot into the chain of its bucket.
        ''' </summary>
        Private Structure Entry

            ''' <summary>
            ''' Cached result of GetHashCode for the row, so Resize can rehash and GetEntryIndex can
            ''' match by hash without fetching the row; HashCode Mod length gives the bucket.
            ''' </summary>
            Public HashCode As Int32

            ''' <summary>
            ''' Row index inside Container; GetRow on this value yields the row, and GetEntryIndex
            ''' compares it when a caller searches by identity rather than by hash.
            ''' </summary>
            Public ContainerRowIndex As Int32

            ''' <summary>
            ''' Position of the next slot in the same bucket chain, or -1 at the end of the chain;
            ''' any positional move must renumber these links (see UpdateEntry).
            ''' </summary>
            Public NextEntryIndex As Int32

            Public Sub New(hashCode As Int32, containerRowIndex As Int32, nextEntryIndex As Int32)
                Me.HashCode = hashCode
                Me.ContainerRowIndex = containerRowIndex
                Me.NextEntryIndex = nextEntryIndex
            End Sub

            ''' <summary>
            ''' Value written by RemoveAtCore into the slot left free at the end of the array after
            ''' a removal.
            ''' </summary>
            Public Shared ReadOnly Empty As New Entry() With {
                .NextEntryIndex = -2
                }

        End Structure ' "Entry"

        ''' <summary>
        ''' The Friend constructor means only types in this assembly can derive; derived services
        ''' reach the collection's private entry points and overridable gates through these shared
        ''' members.
        ''' </summary>
        Public MustInherit Class ModelRowCollectionService

            Friend Sub New()

            End Sub

            ''' <summary>
            ''' Adds through the same locked entry point as the public Add, so primary-key checks,
            ''' row-state changes and notifications still apply; returns the new position or -1.
            ''' </summary>
            Protected Shared Function AddRow(collection As ModelRowCollection, row As ModelRowBase) As Int32
                Return collection.AddEntryPoint(row)
            End Function

            ''' <summary>
            ''' Exposes the gate so a derived service can ask in advance whether Clear would be
            ''' refused, without performing it; the three helpers below do the same for insert, move
            ''' and remove.
            ''' </summary>
            Protected Shared Function AllowClear(collection As ModelRowCollection) As Boolean
                Return collection.AllowClear()
            End Function

            Protected Shared Function AllowInsert(collection As ModelRowCollection, row As ModelRowBase) As Boolean
                Return collection.AllowInsert(row)
            End Function

            Protected Shared Function AllowMove(collection As ModelRowCollection, row As ModelRowBase) As Boolean
                Return collection.AllowMove(row)
            End Function

            Protected Shared Function AllowRemove(collection As ModelRowCollection, row As ModelRowBase) As Boolean
                Return collection.AllowRemove(row)
            End Function

            ''' <summary>
            ''' Inserts through InsertEntryPoint, which returns nothing, so a refused insert
            ''' (sealed, duplicate key, foreign row) goes unreported; callers that need to know must
            ''' check IndexOf or Contains.
            ''' </summary>
            Protected Shared Sub InsertRow(collection As ModelRowCollection, row As ModelRowBase, insertAt As Int32)
                collection.InsertEntryPoint(insertAt, row)
            End Sub

        End Class ' "ModelRowCollectionService"

        ''' <summary>
        ''' The low 28 bits of _register hold Count; 268435455 is &amp;H0FFFFFFF, so while the count
        ''' stays in that range, adding or subtracting 1 on _register never touches the flag bits
        ''' above it.
        ''' </summary>
        Private Const CountFlags As Int32 = 268435455

        ''' <summary>
        ''' Bit 31 of _register: set by Seal and cleared by Unseal; every Allow* gate refuses
        ''' changes while it is set.
        ''' </summary>
        Private Const IsSealedFlag As Int32 = Int32.MinValue

        ''' <summary>
        ''' Bit 30 of _register: set by OnCollectionChanged when a notification arrives while events
        ''' are suspended, and consumed by ResumeEvents to send a single Reset instead of the missed
        ''' notifications.
        ''' </summary>
        Private Const PendingCollectionChangedResetFlag As Int32 = &H40000000

        ''' <summary>
        ''' Zero-length marker that ClearCore returns for a collection that is not its table's own
        ''' row list; Clear recognizes it by reference, detaches nothing, but still raises Reset.
        ''' </summary>
        Private Shared ReadOnly _emptyRows() As ModelRowBase = New ModelRowBase(0 - 1) {}

        ''' <summary>
        ''' Shared Reset arguments reused for every Clear and every resumed batch of events, since a
        ''' Reset carries no row data.
        ''' </summary>
        Private Shared ReadOnly _notifyCollectionChangedEventReset As New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset)

        ''' <summary>
        ''' When True, each positional change in the base container's main collection also writes
        ''' the new position into the row's IDX column (see UpdateRowIndex).
        ''' </summary>
        Private _allowIdxSynchronization As Boolean = False

        ''' <summary>
        ''' Chain heads: _buckets(hash Mod length) is the position of the first slot in that chain,
        ''' or -1. Its length equals _entries.Length, and both arrays are Nothing while the
        ''' collection is empty.
        ''' </summary>
        Private _buckets() As Int32

        ''' <summary>
        ''' Cursor of the initialization mode: -1 means inactive. BeginInit sets it to 0,
        ''' GetNextUnusedRow advances it, and any append or removal resets it to -1.
        ''' </summary>
        Friend _firstUnusedRowIndex As Int32 = -1

        ''' <summary>
        ''' Slots in position order; only indices below Count are live, and the rest are spare
        ''' capacity.
        ''' </summary>
        Private _entries() As Entry

        ''' <summary>
        ''' Holds Nothing, a single observer, or an Object() array. AddObserverCore replaces the
        ''' array instead of modifying it, so a raiser can iterate a reference it read earlier.
        ''' </summary>
        Private _observers As Object

        ''' <summary>
        ''' Combined delegate for PreviewCollectionChanged, invoked before the observers in
        ''' OnCollectionChanged.
        ''' </summary>
        Private _previewCollectionChanged As NotifyCollectionChangedEventHandler

        ''' <summary>
        ''' Nesting depth of SuspendEvents; notifications are held back while it is non-zero.
        ''' </summary>
        Friend _suspendEventsCounter As Int32

        ''' <summary>
        ''' Packs Count (bits 0-27), the pending-reset flag (bit 30) and the sealed flag (bit 31).
        ''' Writes happen under SyncLock Me, and Count must always be read as _register And
        ''' CountFlags.
        ''' </summary>
        Private _register As Int32

        ''' <summary>
        ''' Key given to Seal(unsealKey), which Unseal must match with an equal object; Nothing
        ''' means the seal cannot be lifted by Unseal.
        ''' </summary>
        Private _unsealKey As Object = Nothing

        ' Summary:
        '     it represents the container of this collection.
        Public ReadOnly Container As ModelRowContainer

        ' The use of the object 'SyncObject' is less safe than the 
        ' use of the object returned by the 'SyncRoot' property. In 
        ' this case, the 'SyncObject' object is primarily intended 
        ' to be used only by write operations.
        Public ReadOnly WriteSyncObject As Object = New Object()

        ''' <summary>
        ''' No arrays are allocated here; the first add calls Resize, which creates three buckets
        ''' and three slots.
        ''' </summary>
        Public Sub New(container As ModelRowContainer)

            Me.Container = container

        End Sub

        ''' <summary>
        ''' The position returned by Add is discarded, because ICollection(Of T).Add returns
        ''' nothing; a refused row is dropped without notice.
        ''' </summary>
        Private Sub ICollection_Add(row As ModelRowBase) Implements ICollection(Of ModelRowBase).Add
            Add(row)
        End Sub

        ''' <summary>
        ''' Reuses the lookup of IndexOf, so a row from the container that Container is based on
        ''' also counts as contained when some slot carries its hash.
        ''' </summary>
        Public Function Contains(row As ModelRowBase) As Boolean Implements ICollection(Of ModelRowBase).Contains
            Return Not (IndexOf(row) = -1)
        End Function

        ''' <summary>
        ''' Untyped ICollection copy using the same pairwise unrolled walk as the typed CopyTo, but
        ''' through Array.SetValue, which checks the element type at run time.
        ''' </summary>
        Private Sub ICollection_CopyTo(array As Array, arrayIndex As Int32) Implements ICollection.CopyTo
            SyncLock Me
                Dim rowCount As Int32 = _register And CountFlags

                ' arrayIndex 0 has its own loop only to skip the offset addition; both branches
                ' write the same elements in the same order.
                If (arrayIndex = 0) Then
                    For index As Int32 = 0 To rowCount - 2 Step 2
                        array.SetValue(Me.Container.GetRow(_entries(index).ContainerRowIndex), index)
                        array.SetValue(Me.Container.GetRow(_entries(index + 1).ContainerRowIndex), index + 1)
                    Next

                    ' The loop copies pairs, so for an odd count the last element is copied here.
                    ' For example, rowCount 5 copies positions 0-1 and 2-3 in the loop and 4 here;
                    ' rowCount 0 copies nothing.
                    If ((rowCount And 1) = 1) Then
                        array.SetValue(Me.Container.GetRow(_entries(rowCount - 1).ContainerRowIndex), rowCount - 1)
                    End If
                Else
                    For index As Int32 = 0 To rowCount - 2 Step 2
                        array.SetValue(Me.Container.GetRow(_entries(index).ContainerRowIndex), index + arrayIndex)
                        array.SetValue(Me.Container.GetRow(_entries(index + 1).ContainerRowIndex), index + 1 + arrayIndex)
                    Next

                    If ((rowCount And 1) = 1) Then
                        array.SetValue(Me.Container.GetRow(_entries(rowCount - 1).ContainerRowIndex), rowCount - 1 + arrayIndex)
                    End If
                End If
            End SyncLock
        End Sub

        ' Summary:
        '     copies the elements of the object to an System.Array, starting at a particular
        '     System.Array index.
        '
        ' Parameters:
        '   array:
        '     The one-dimensional System.Array that is the destination of the elements copied
        '     from object. The System.Array must have zero-based indexing.
        '
        '   arrayIndex:
        '     The zero-based index in array at which copying begins.
        Public Sub CopyTo(array() As ModelRowBase, arrayIndex As Int32) Implements ICollection(Of ModelRowBase).CopyTo
            ' Holding the lock keeps Count and the slots stable during the copy. There is no
            ' capacity check, so the target needs rowCount free places from arrayIndex on, or the
            ' array access throws.
            SyncLock Me
                Dim rowCount As Int32 = _register And CountFlags

                If (arrayIndex = 0) Then
                    For index As Int32 = 0 To rowCount - 2 Step 2
                        array(index) = Me.Container.GetRow(_entries(index).ContainerRowIndex)
                        array(index + 1) = Me.Container.GetRow(_entries(index + 1).ContainerRowIndex)
                    Next

                    If ((rowCount And 1) = 1) Then
                        array(rowCount - 1) = Me.Container.GetRow(_entries(rowCount - 1).ContainerRowIndex)
                    End If
                Else
                    For index As Int32 = 0 To rowCount - 2 Step 2
                        array(index + arrayIndex) = Me.Container.GetRow(_entries(index).ContainerRowIndex)
                        array(index + 1 + arrayIndex) = Me.Container.GetRow(_entries(index + 1).ContainerRowIndex)
                    Next

                    ' Example: rowCount 3 with arrayIndex 2 writes positions 0 and 1 to array(2)
                    ' and array(3) in the loop, and position 2 to array(4) here.
                    If ((rowCount And 1) = 1) Then
                        array(rowCount - 1 + arrayIndex) = Me.Container.GetRow(_entries(rowCount - 1).ContainerRowIndex)
                    End If
                End If
            End SyncLock
        End Sub

        ''' <summary>
        ''' Cascades the removal to child rows first; returns False if the row is absent, belongs to
        ''' another container, is refused by AllowRemove, or a child row could not be removed.
        ''' </summary>
        Public Function Remove(row As ModelRowBase) As Boolean Implements ICollection(Of ModelRowBase).Remove
            Return Me.Remove(row, False)
        End Function

        ''' <summary>
        ''' A non-row value returns -1 instead of throwing, the same value Add returns for a refused
        ''' row.
        ''' </summary>
        Private Function IList_Add(row As Object) As Int32 Implements IList.Add
            If Not TypeOf row Is ModelRowBase Then
                Return -1
            End If

            Return Add(DirectCast(row, ModelRowBase))
        End Function

        ''' <summary>
        ''' Returns the new position, which after a successful append is Count - 1, or -1 when the
        ''' row is refused or already present.
        ''' </summary>
        Public Overridable Function Add(row As ModelRowBase) As Int32
            Return AddEntryPoint(row)
        End Function

        ''' <summary>
        ''' Appends the row's slot at the end and returns Add arguments, or returns Nothing when
        ''' AllowInsert refuses or the row is already listed. The caller must already hold both
        ''' locks.
        ''' </summary>
        Protected Overridable Function AddCore(row As ModelRowBase) As NotifyCollectionChangedEventArgs
            If Me.AllowInsert(row) Then
                ' On an empty collection Resize allocates the three-slot arrays first, so the
                ' bucket index below is computed against a real length.
                Dim length As Int32 = If(_entries Is Nothing, Resize(), _entries.Length)
                Dim hashCode As Int32 = GetHashCode(row)
                ' The 5-argument overload looks the row up by container index and appends only if
                ' it is not found; the current Count is passed as the target slot.
                Dim entryIndex As Int32 = Me.AddCore(row._containerRowIndex, hashCode, hashCode Mod length, _register And CountFlags, length)

                If (entryIndex <> -1) Then
                    ' Row-index callbacks and IDX writes are made only for the main collection of
                    ' the base container, so other collections listing the same rows do not
                    ' renumber them.
                    If (Me.Container.BasedOn._rows Is Me) Then
                        Call UpdateRowIndex(row, entryIndex)
                    End If

                    Return New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Add, row, entryIndex)
                End If
            End If

            Return Nothing
        End Function

        ''' <summary>
        ''' Duplicate check: finds any existing slot for containerRowIndex in the bucket, then lets
        ''' the 6-argument overload append only when none was found.
        ''' </summary>
        Private Function AddCore(containerRowIndex As Int32, hashCode As Int32, bucketIndex As Int32, rowCount As Int32, length As Int32) As Int32
            Dim previousEntryIndex As Int32 = -1

            Return Me.AddCore(containerRowIndex, Me.GetEntryIndex(containerRowIndex, hashCode, bucketIndex, previousEntryIndex), hashCode, bucketIndex, rowCount, length)
        End Function

        ''' <summary>
        ''' Appends at slot rowCount when entryIndex is -1 and returns rowCount; otherwise it
        ''' returns -1 to mark a duplicate. bucketIndex and length are ByRef so that a Resize here
        ''' passes the recomputed values back.
        ''' </summary>
        Private Function AddCore(containerRowIndex As Int32, entryIndex As Int32, hashCode As Int32, ByRef bucketIndex As Int32, rowCount As Int32, ByRef length As Int32) As Int32
            If (entryIndex = -1) Then
                ' Any append ends BeginInit cursor mode (see GetNextUnusedRow and EndInit).
                _firstUnusedRowIndex = -1

                ' When the array is full it grows to the next size in Resize's table and is
                ' rehashed. The bucket must then be recomputed because the modulus changed: hash
                ' 10 moves from bucket 1 of 3 to bucket 3 of 7.
                If (rowCount = length) Then
                    length = Resize()
                    bucketIndex = hashCode Mod length
                End If

                ' update _register
                _register += 1

                ' The new slot becomes the head of its chain and points at the former head, so at
                ' insertion time newer slots come first in a chain.
                _entries(rowCount) = New Entry(hashCode, containerRowIndex, _buckets(bucketIndex))
                _buckets(bucketIndex) = rowCount

                Return rowCount
            End If

            Return -1
        End Function

        ''' <summary>
        ''' Main path for Add. It takes WriteSyncObject and then Me (the order every writer here
        ''' uses), validates, appends, and raises the notification after leaving Me but before
        ''' leaving WriteSyncObject. Readers that lock only Me can therefore run during
        ''' notification, while writers stay serialized.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function AddEntryPoint(row As ModelRowBase) As Int32
            Dim eventArgs As NotifyCollectionChangedEventArgs

            ' True when this is the container's own row list. Only then are primary keys enforced,
            ' row identifiers refreshed and row states changed.
            Dim isMainCollection As Boolean = Me.Container._rows Is Me

            SyncLock Me.WriteSyncObject

                SyncLock Me
                    If (isMainCollection AndAlso TypeOf Me.Container Is ModelTable) Then
                        Dim primaryKeyColumn As ModelColumn = Me.Container.PrimaryKeyColumn
                        Dim rowIdentifierColumn As ModelColumn

                        If (primaryKeyColumn IsNot Nothing) Then
                            ' Looks up the unique index of the primary-key column by this row's
                            ' key value. A different row already holding that key blocks the add,
                            ' unless the incoming row is marked Deleted.
                            Dim existingRow As ModelRowBase = Me.Container.IndexContainer.GetUniqueIndex(primaryKeyColumn)(row(primaryKeyColumn))

                            If (existingRow IsNot Nothing _
                                    AndAlso existingRow IsNot row _
                                    AndAlso row.State <> DataRowState.Deleted) Then

                                Return -1
                            End If
                        End If

                        rowIdentifierColumn = DirectCast(Me.Container, ModelTable)._rowIdentifierColumn

                        If (rowIdentifierColumn IsNot Nothing) Then
                            ' The row identifier is refreshed before AddCore runs, so it is
                            ' refreshed even when AddCore then refuses the row.
                            DirectCast(row, ModelRow).RefreshRowIdentifier(rowIdentifierColumn)
                        End If
                    End If

                    eventArgs = Me.AddCore(row)
                End SyncLock

                If (eventArgs Is Nothing) Then
                    Return -1
                End If

                ' A detached row entering its table's row list becomes Added; rows in any other
                ' state keep it.
                If (isMainCollection AndAlso row.State = DataRowState.Detached) Then
                    row.SetRowState(DataRowState.Added)
                End If

                OnCollectionChanged(eventArgs)

                ' NewStartingIndex is the slot AddCore wrote, which is the last position at the
                ' time of the add.
                Return eventArgs.NewStartingIndex
            End SyncLock
        End Function

        ''' <summary>
        ''' For a table's own row list, Clear first clears every child table through ChildRelations,
        ''' and stops without touching this collection if any child list stays non-empty, for
        ''' example because it is sealed.
        ''' </summary>
        Public Sub Clear()
            Dim rows() As ModelRowBase

            Dim isMainCollection As Boolean = TypeOf Me.Container Is ModelTable _
                    AndAlso Me.Container._rows Is Me

            Dim relations() As ModelRelation

            If (isMainCollection AndAlso Me.AllowClear()) Then
                relations = DirectCast(Me.Container, ModelTable).ChildRelations

                ' childRows.Clear applies this same procedure to the child table's own child
                ' relations, so clearing proceeds from the deepest tables upward.
                For index As Int32 = 0 To relations.Length - 1
                    Dim childRows As ModelRowCollection = relations(index).ChildTable._rows

                    childRows.Clear()

                    If (childRows.Count <> 0) Then
                        Return
                    End If
                Next
            End If

            ' Rows are collected and the arrays dropped while holding Me; state changes and the
            ' Reset follow afterwards, still under WriteSyncObject.
            SyncLock Me.WriteSyncObject

                SyncLock Me
                    rows = Me.ClearCore(isMainCollection)
                End SyncLock

                If (rows IsNot Nothing) Then
                    ' Only the table's own row list has its rows detached; other collections
                    ' return the empty marker and only notify.
                    If (rows IsNot _emptyRows) Then
                        For index As Int32 = 0 To rows.Length - 1
                            rows(index).SetRowState(DataRowState.Detached)
                        Next
                    End If

                    ' A Reset is raised whenever something was cleared; an empty or sealed
                    ' collection gets Nothing from ClearCore and raises nothing.
                    OnCollectionChanged(_notifyCollectionChangedEventReset)
                End If
            End SyncLock
        End Sub

        Private Sub IList_Clear() Implements IList.Clear
            Me.Clear()
        End Sub

        Private Sub ICollection_Clear() Implements ICollection(Of ModelRowBase).Clear
            Me.Clear()
        End Sub

        ''' <summary>
        ''' Returns the removed rows for a table's own list, the empty marker for other lists, or
        ''' Nothing when there was nothing to clear or AllowClear refused.
        ''' </summary>
        Private Function ClearCore(isMainCollection As Boolean) As ModelRowBase()
            Dim rowCount As Int32 = If(Me.AllowClear(), Me.Count, 0)

            If (rowCount <> 0) Then
                ' The Finally block runs after the Return value is computed, so CopyTo still sees
                ' the old slots before the arrays are dropped. Only the Count bits are cleared;
                ' the sealed and pending-reset bits survive.
                Try
                    If (isMainCollection) Then
                        Dim rows(rowCount - 1) As ModelRowBase

                        Me.CopyTo(rows, 0)

                        Return rows
                    End If

                    Return _emptyRows
                Finally
                    _buckets = Nothing
                    _entries = Nothing
                    _register = _register And Not CountFlags
                End Try
            End If

            Return Nothing
        End Function

        Private Function IList_Contains(row As Object) As Boolean Implements IList.Contains
            Return TypeOf row Is ModelRowBase AndAlso Contains(DirectCast(row, ModelRowBase))
        End Function

        Private Function IList_IndexOf(row As Object) As Int32 Implements IList.IndexOf
            If Not TypeOf row Is ModelRowBase Then
                Return -1
            End If

            Return IndexOf(DirectCast(row, ModelRowBase))
        End Function

        ''' <summary>
        ''' Returns the row's position or -1. A row of the same container is matched on its
        ''' container row index. A row of the container that Container is based on is matched on
        ''' hash alone. A row of any other container gives -1 without a search.
        ''' </summary>
        Public Function IndexOf(row As ModelRowBase) As Int32
            SyncLock Me
                If (_buckets Is Nothing) Then
                    Return -1
                End If

                Dim hashCode As Int32 = GetHashCode(row)

                ' -1 makes GetEntryIndex compare hashes instead of container indices; -2 is only a
                ' local marker meaning the row cannot be in this collection.
                Dim containerRowIndex As Int32 = If(Me.Container Is row.Container,
                                                    row._containerRowIndex,
                                                    If(Me.Container.BasedOn Is row.Container, -1, -2))

                Dim entryIndex As Int32

                If (containerRowIndex <> -2) Then
                    Dim previousEntryIndex As Int32 = -1
                    entryIndex = Me.GetEntryIndex(containerRowIndex, hashCode, hashCode Mod _buckets.Length, previousEntryIndex)
                Else
                    entryIndex = -1
                End If

                Return entryIndex
            End SyncLock
        End Function

        ''' <summary>
        ''' Finds where the row at position index of another collection sits in this one. A shared
        ''' container compares container row indices, a shared base compares the stored hash, and
        ''' anything else gives -1. The other collection's slots are read without taking its lock.
        ''' </summary>
        Friend Function IndexOf(rows As ModelRowCollection, index As Int32) As Int32
            SyncLock Me
                Dim isSameContainer As Boolean = rows.Container Is Me.Container
                Dim isOtherTable As Boolean = Not isSameContainer _
                        AndAlso rows.Container.BasedOn IsNot Me.Container.BasedOn

                If (_buckets Is Nothing OrElse isOtherTable) Then
                    Return -1
                End If

                Dim sourceEntry As Entry = rows._entries(index)
                Dim hashCode As Int32 = sourceEntry.HashCode
                Dim previousEntryIndex As Int32 = -1

                Return Me.GetEntryIndex(If(isSameContainer, sourceEntry.ContainerRowIndex, -1), hashCode, hashCode Mod _buckets.Length, previousEntryIndex)
            End SyncLock
        End Function

        ''' <summary>
        ''' Hash-only lookup: returns the first slot in the chain whose stored hash matches, or -1.
        ''' </summary>
        Friend Function IndexOf(hashCode As Int32) As Int32
            SyncLock Me
                If (_buckets Is Nothing) Then
                    Return -1
                End If

                Dim previousEntryIndex As Int32 = -1

                Return Me.GetEntryIndex(-1, hashCode, hashCode Mod _buckets.Length, previousEntryIndex)
            End SyncLock
        End Function

        ''' <summary>
        ''' Non-row values are ignored without notice.
        ''' </summary>
        Private Sub IList_Insert(index As Int32, row As Object) Implements IList.Insert
            If TypeOf row Is ModelRowBase Then
                InsertEntryPoint(index, DirectCast(row, ModelRowBase))
            End If
        End Sub

        ''' <summary>
        ''' Positions below 0 insert at 0 and positions beyond Count append; a refused row is
        ''' ignored without an exception.
        ''' </summary>
        Public Overridable Sub Insert(index As Int32, row As ModelRowBase)
            InsertEntryPoint(index, row)
        End Sub

        ''' <summary>
        ''' Appends with AddCore, then moves the new slot to index. Example: with Count 4 and index
        ''' 1, the row is appended at 4, UpdateBucketsAndEntries(4, 1) shifts old positions 1-3 to
        ''' 2-4, and the event reports 1. With index 9 the row stays at 4 and the event reports 4.
        ''' </summary>
        Protected Overridable Function InsertCore(index As Int32, row As ModelRowBase) As NotifyCollectionChangedEventArgs
            If Me.AllowInsert(row) Then
                Dim length As Int32 = If(_entries Is Nothing, Resize(), _entries.Length)
                Dim hashCode As Int32 = GetHashCode(row)
                Dim entryIndex As Int32 = Me.AddCore(row._containerRowIndex, hashCode, hashCode Mod length, _register And CountFlags, length)

                If (entryIndex <> -1) Then
                    If (index < 0) Then
                        index = 0
                    End If

                    ' Only a target before the new tail needs a move; UpdateBucketsAndEntries then
                    ' refreshes row indices for the shifted range when synchronization is on.
                    If (entryIndex > index) Then
                        Me.UpdateBucketsAndEntries(entryIndex, index)
                    Else
                        ' The row stays at the tail, so its position callback is made here,
                        ' because no move will make it.
                        If (Me.Container.BasedOn._rows Is Me) Then
                            Call UpdateRowIndex(row, entryIndex)
                        End If

                        index = entryIndex
                    End If

                    Return New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Add, row, index)
                End If
            End If

            Return Nothing
        End Function

        ''' <summary>
        ''' Same validation, lock order and notification sequence as AddEntryPoint, but through
        ''' InsertCore; a duplicate primary key returns without any signal.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub InsertEntryPoint(index As Int32, row As ModelRowBase)
            Dim eventArgs As NotifyCollectionChangedEventArgs

            Dim isMainCollection As Boolean = Me.Container._rows Is Me

            SyncLock Me.WriteSyncObject

                SyncLock Me
                    If (isMainCollection AndAlso TypeOf Me.Container Is ModelTable) Then
                        Dim primaryKeyColumn As ModelColumn = Me.Container.PrimaryKeyColumn
                        Dim rowIdentifierColumn As ModelColumn

                        If (primaryKeyColumn IsNot Nothing) Then
                            Dim existingRow As ModelRowBase = Me.Container.IndexContainer.GetUniqueIndex(primaryKeyColumn)(row(primaryKeyColumn))

                            If (existingRow IsNot Nothing _
                                    AndAlso existingRow IsNot row _
                                    AndAlso row.State <> DataRowState.Deleted) Then

                                Return
                            End If
                        End If

                        rowIdentifierColumn = DirectCast(Me.Container, ModelTable)._rowIdentifierColumn

                        If (rowIdentifierColumn IsNot Nothing) Then
                            DirectCast(row, ModelRow).RefreshRowIdentifier(rowIdentifierColumn)
                        End If
                    End If

                    eventArgs = Me.InsertCore(index, row)
                End SyncLock

                If (eventArgs IsNot Nothing) Then
                    ' A detached row joining the table's own list becomes Added, as in
                    ' AddEntryPoint.
                    If (Me.Container._rows Is Me AndAlso row.State = DataRowState.Detached) Then
                        row.SetRowState(DataRowState.Added)
                    End If

                    OnCollectionChanged(eventArgs)
                End If
            End SyncLock
        End Sub

        Private Sub IList_Remove(row As Object) Implements IList.Remove
            If TypeOf row Is ModelRowBase Then
                Remove(DirectCast(row, ModelRowBase))
            End If
        End Sub

        Private Sub IList_RemoveAt(index As Int32) Implements IList.RemoveAt
            RemoveAt(index)
        End Sub

        ''' <summary>
        ''' Setting a value that is neither a row nor Nothing is ignored.
        ''' </summary>
        Private Property IList_Item(index As Int32) As Object Implements IList.Item
            Get
                Return Me(index)
            End Get
            Set(value As Object)
                If (value Is Nothing OrElse TypeOf value Is ModelRowBase) Then
                    Me(index) = DirectCast(value, ModelRowBase)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Reading throws IndexOutOfRangeException outside 0..Count-1. Writing a row places it at
        ''' index through SetRowCore instead of overwriting; writing Nothing removes the row at
        ''' index, cascading to its child rows.
        ''' </summary>
        Default Public Overridable Property Item(index As Int32) As ModelRowBase
            Get
                SyncLock Me
                    If (index < 0 OrElse index >= Me.Count) Then
                        Throw New IndexOutOfRangeException()
                    End If

                    Return Me.Container.GetRow(_entries(index).ContainerRowIndex)
                End SyncLock
            End Get
            Set(value As ModelRowBase)
                ' Nothing with an out-of-range index is ignored.
                If (value Is Nothing) Then
                    If (index >= 0 AndAlso index < Me.Count) Then
                        Me.RemoveAt(index, False)
                    End If
                Else
                    Dim eventArgs As NotifyCollectionChangedEventArgs

                    SyncLock Me.WriteSyncObject

                        SyncLock Me
                            eventArgs = Me.SetRowCore(index, value)
                        End SyncLock

                        If (eventArgs IsNot Nothing) Then
                            OnCollectionChanged(eventArgs)
                        End If
                    End SyncLock
                End If
            End Set
        End Property

        ''' <summary>
        ''' Moves row to index, appending it first if absent; the row that occupied index shifts
        ''' instead of being replaced. The target is clamped to 0..Count for a new row and to
        ''' 0..Count-1 for a listed one. Example: Count 3, new row, index 7 is clamped to 3 and
        ''' appended there (Add at 3); a listed row at 0 with index 2 gives Move from 0 to 2.
        ''' </summary>
        Protected Overridable Function SetRowCore(index As Int32, row As ModelRowBase) As NotifyCollectionChangedEventArgs
            ' The arrays are allocated here even if the row is later refused.
            Dim length As Int32 = If(_entries Is Nothing, Resize(), _entries.Length)
            Dim rowCount As Int32 = _register And CountFlags
            Dim hashCode As Int32 = GetHashCode(row)
            Dim bucketIndex As Int32 = hashCode Mod length
            Dim entryIndex As Int32
            Dim maxIndex As Int32
            Dim previousEntryIndex As Int32 = -1

            ' Lookup by container row index decides between the add path and the move path below.
            entryIndex = Me.GetEntryIndex(row._containerRowIndex, hashCode, bucketIndex, previousEntryIndex)
            maxIndex = If(entryIndex = -1, rowCount, rowCount - 1)

            If (index < 0) Then
                index = 0
            ElseIf (index > maxIndex) Then
                index = maxIndex
            End If

            If (entryIndex = -1) Then
                If Not Me.AllowInsert(row) Then
                    Return Nothing
                End If

                ' -1 as entryIndex tells AddCore the row is known to be absent, which skips a
                ' second lookup; bucketIndex and length come back updated if the arrays grew.
                entryIndex = Me.AddCore(row._containerRowIndex, -1, hashCode, bucketIndex, rowCount, length)

                ' The new slot sits at Count - 1 and is moved only if the clamped target differs.
                If (entryIndex <> index) Then
                    Me.UpdateBucketsAndEntries(entryIndex, index)
                ElseIf (Me.Container.BasedOn._rows Is Me) Then
                    Call UpdateRowIndex(row, entryIndex)
                End If

                Return New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Add, row, index)
            End If

            ' An already listed row moves only when the position differs and AllowMove agrees;
            ' otherwise the result is Nothing and no event is raised.
            If (entryIndex <> index AndAlso Me.AllowMove(row)) Then
                Me.UpdateBucketsAndEntries(entryIndex, index)

                Return New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Move, row, index, entryIndex)
            End If

            Return Nothing
        End Function

        ' ====================================================================================
        ' {ISealable} - INTERFACE IMPLEMENTATION
        ' ====================================================================================
        '
        ' Summary:
        '     Gets a value indicating whether to the current collection can be
        '     unlocked for modification.
        '
        ' Returns:
        '     True if the collection can be unlocked for modification; False otherwise.
        Public ReadOnly Property CanUnseal As Boolean Implements ISealable.CanUnseal
            Get
                ' Seal() without a key leaves this False, so Unseal cannot lift that seal.
                Return _unsealKey IsNot Nothing
            End Get
        End Property ' "CanUnseal"

        ' ====================================================================================
        ' {ISealable} - INTERFACE IMPLEMENTATION
        ' ====================================================================================
        '
        ' Summary:
        '     Gets a value indicating whether the collection is locked for modification.
        '
        ' Returns:
        '     True if the collection is already locked for modification; False otherwise.
        Public ReadOnly Property IsSealed As Boolean Implements ISealable.IsSealed
            Get
                ' Same bit that IsReadOnly and the Allow* gates test.
                Return (_register And IsSealedFlag) <> 0
            End Get
        End Property ' "IsSealed"

        ' ====================================================================================
        ' {ISealable} - INTERFACE IMPLEMENTATION
        ' ====================================================================================
        '
        ' Summary:
        '     It Locks the collection for modification.
        Public Sub Seal() Implements ISealable.Seal
            SyncLock Me
                ' Or leaves the Count bits intact; sealing an already sealed collection changes
                ' nothing and keeps any stored key.
                _register = _register Or IsSealedFlag
            End SyncLock
        End Sub

        ' ====================================================================================
        ' {ISealable} - INTERFACE IMPLEMENTATION
        ' ====================================================================================
        '
        ' Summary:
        '     If the value of 'unsealKey' is different from Nothing, locks the collection
        '     for modification until you need to call the 'Unseal' method with 'key' parameter
        '     with value equal to 'unsealKey' parameter.
        '
        ' Parameters:
        '   unsealKey:
        '     Key to unlock this collection by using the 'Unseal' method.
        Public Sub Seal(unsealKey As Object) Implements ISealable.Seal
            SyncLock Me
                ' An already sealed collection keeps its seal and its old key, so a second
                ' Seal(key) cannot replace the key.
                If Not Me.IsSealed Then
                    Me.Seal()
                    Me._unsealKey = unsealKey
                End If
            End SyncLock
        End Sub

        ' ====================================================================================
        ' {ISealable} - INTERFACE IMPLEMENTATION
        ' ====================================================================================
        '
        ' Summary:
        '     Unlocks the collection only if a key has been associated with 'Seal' method
        '     and this key is equal to 'key' parameter.
        '
        ' Parameters:
        '   key:
        '     The key to use to unlock the collection.
        Public Sub Unseal(key As Object) Implements ISealable.Unseal
            SyncLock Me
                ' The stored key's Equals decides the match, not the Equals of the argument.
                Dim _unsealKey As Object = Me._unsealKey
                If _unsealKey IsNot Nothing _
                        AndAlso _unsealKey.Equals(key) Then

                    ' All operations on the value of vairable 'Me._register'
                    ' could be replaced by using the 'Interlocked.And' method 
                    ' (as int.MaxValue is a 32-bit value with every bits 
                    '=1 except the 32th bit)...
                    ' However, considering that all variable 'Me._register' write operations are 
                    ' protected by using a lock instruction, the statement 
                    ' is more efficient:
                    Me._register = Me._register And Int32.MaxValue ' so it makes the 32th bit = 0. 
                    ' Dropping the key makes CanUnseal False again.
                    Me._unsealKey = Nothing
                End If
            End SyncLock
        End Sub

        ' ====================================================================================
        ' {ISupportInitialize} - INTERFACE IMPLEMENTATION
        ' ====================================================================================
        '
        ' Summary:
        '     It enables all the tracking operations of the rows in the collection 
        '     not created through using the method 'NewRow' of the 
        '     underlying 'ModelTable'/'ModelDataset' object.
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            ' Starts the cursor at position 0. GetNextUnusedRow then hands out existing rows in
            ' order, and EndInit removes whatever was not handed out.
            SyncLock Me
                _firstUnusedRowIndex = 0
            End SyncLock
        End Sub

        ' ====================================================================================
        ' {ISupportInitialize} - INTERFACE IMPLEMENTATION
        ' ====================================================================================
        '
        ' Summary:
        '     It disables all the tracking operations of the rows in the collection you 
        '     intend to interrupt the initialization state of this collection (this method 
        '     is called by the  underlying 'ModelDataSet' object when a collection 
        '     is removed by the underlying 'ModelTable'/'ModelDataSet' object).
        Public Sub EndInit() Implements ISupportInitialize.EndInit

            ' Both locks are held for the whole sweep; RemoveAt takes them again, which SyncLock
            ' allows on the same thread.
            SyncLock Me.WriteSyncObject
            SyncLock Me
                ' A cursor of -1 (never started, or ended by an append or removal) makes the loop
                ' exit at once and remove nothing.
                Dim rowIndex As Int32 = _firstUnusedRowIndex

                _firstUnusedRowIndex = -1

                ' rowIndex stays fixed while removals succeed. Each removal shifts the next row into
                ' that position until Count drops to rowIndex. A row that cannot be removed is skipped.
                Do While (rowIndex >= 0)
                    If (rowIndex < Me.Count) Then
                        Dim rowCount As Int32 = Me.Count
                        ' Removal cascades to child rows; a removed row is disposed, and a refused
                        ' removal yields Nothing, so Dispose is skipped.
                        Me.RemoveAt(rowIndex)?.Dispose()
                        If (Me.Count = rowCount) Then rowIndex += 1
                    Else

                        rowIndex = -1

                    End If
                Loop

            End SyncLock
            End SyncLock
        End Sub

        ''' <summary>
        ''' Returns the row at the cursor and advances the cursor, removing and disposing Nothing or
        ''' Deleted rows found on the way. Returns Nothing and ends cursor mode once the cursor
        ''' passes Count or was never started.
        ''' </summary>
        Public Overridable Function GetNextUnusedRow() As ModelRowBase
            Dim row As ModelRowBase

            SyncLock Me.WriteSyncObject
            SyncLock Me
                ' Example: with Count 3, cursor 1 and row 1 Deleted, row 1 is removed, the former
                ' row 2 shifts to 1, Count becomes 2, the cursor stays at 1, and on the next pass
                ' that row is returned with the cursor at 2.
                Do While (_firstUnusedRowIndex >= 0 AndAlso _firstUnusedRowIndex < Me.Count)
                    row = Me(_firstUnusedRowIndex)

                    If (row Is Nothing _
                            OrElse row.State = DataRowState.Deleted) Then

                        ' RemoveAt resets _firstUnusedRowIndex to -1, so the cursor is saved and
                        ' restored. The next row has already shifted into the same position. A row
                        ' that cannot be removed is passed over.
                        Dim firstUnusedRowIndex As Int32 = _firstUnusedRowIndex
                        Dim rowCount As Int32 = Me.Count

                        Me.RemoveAt(_firstUnusedRowIndex)?.Dispose()

                        _firstUnusedRowIndex = If(Me.Count = rowCount, firstUnusedRowIndex + 1, firstUnusedRowIndex)

                    Else
                        _firstUnusedRowIndex += 1

                        Return row
                    End If
                Loop

                ' Reached only when the cursor is -1 or past the end; later calls return Nothing
                ' until BeginInit runs again.
                _firstUnusedRowIndex = -1
            End SyncLock
            End SyncLock
            Return Nothing
        End Function

        ''' <summary>
        ''' ITypedList metadata comes entirely from the container; the collection adds nothing of
        ''' its own.
        ''' </summary>
        Public Overridable Function GetItemProperties(listAccessors() As PropertyDescriptor) As PropertyDescriptorCollection Implements ITypedList.GetItemProperties
            Return Me.Container.GetItemProperties(listAccessors)
        End Function

        Public Overridable Function GetListName(listAccessors() As PropertyDescriptor) As String Implements ITypedList.GetListName
            Return Me.Container.GetListName(listAccessors)
        End Function

        ''' <summary>
        ''' Overridable gates consulted before every change; the base versions refuse only while
        ''' sealed, and overrides can add conditions of their own.
        ''' </summary>
        Protected Overridable Function AllowClear() As Boolean
            ' ======================================================================
            ' If 'Me.IsSealed' is True
            ' the 'ModelRowCollection.ClearCore' method will be  
            ' prevented from processing execution.
            Return (_register And IsSealedFlag) = 0
        End Function

        ''' <summary>
        ''' Each append in Add, Insert and SetRowCore passes through this gate; a refused row
        ''' produces no event and a result of -1 or Nothing.
        ''' </summary>
        Protected Overridable Function AllowInsert(row As ModelRowBase) As Boolean
            ' ======================================================================
            ' If 'Me.IsSealed' is True, or
            ' 'row' is not in the same container as 'Me.Container', or
            ' 'row' is not within the table,
            ' the 'ModelRowCollection.InsertCore' method will be  
            ' prevented from processing execution.
            Return ((_register And IsSealedFlag) = 0 _
                    AndAlso row.Container Is Me.Container _
                    AndAlso (row._containerRowIndex >= 0))

        End Function

        Protected Overridable Function AllowMove(row As ModelRowBase) As Boolean
            ' ======================================================================
            ' If 'Me.IsSealed' is True,
            ' the 'ModelRowCollection.MoveCore' method will be  
            ' prevented from processing execution.
            Return (_register And IsSealedFlag) = 0
        End Function

        Protected Overridable Function AllowRemove(row As ModelRowBase) As Boolean
            ' ======================================================================
            ' If 'Me.IsSealed' is True,
            ' the 'ModelRowCollection.RemoveAtCore' method will be  
            ' prevented from processing execution. 
            Return (_register And IsSealedFlag) = 0
        End Function

        ' Summary:
        '     enables the automatic synchronization of column "IDX" with the relative row
        '     within underlying table.
        Public Property AllowIdxSynchronization As Boolean
            Get
                Return _allowIdxSynchronization
            End Get
            Set(value As Boolean)
                ' Setting through this property always writes IDX for every row when switching on;
                ' the indexed overload with False only flips the flag.
                Me.AllowIdxSynchronization(True) = value
            End Set
        End Property

        ''' <summary>
        ''' Ignored unless this is the main collection of the base container. With updateRowIndexes
        ''' True, switching the flag on writes every row's current position into IDX; switching it
        ''' off leaves stored IDX values as they are.
        ''' </summary>
        Public WriteOnly Property AllowIdxSynchronization(updateRowIndexes As Boolean) As Boolean
            Set(value As Boolean)
                If (Me.Container.BasedOn._rows Is Me) Then
                    If Not updateRowIndexes Then
                        _allowIdxSynchronization = value
                    Else
                        If (_allowIdxSynchronization <> value) Then
                            _allowIdxSynchronization = value
                            If (value) Then
                                ' update all the "IDX" value in the rows of the underlying table.
                                SyncLock Me
                                    ' Each position is refreshed through UpdateRowIndex, which
                                    ' also fires the row's index-changed callback.
                                    For rowIndex As Int32 = 0 To Me.Count - 1
                                        Call UpdateRowIndex(rowIndex)
                                    Next
                                End SyncLock
                            End If
                        End If
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' Masking the sign bit keeps the result non-negative, so Mod gives a valid bucket: a base
        ''' row index of 10 with 7 buckets lands in bucket 3.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Overloads Shared Function GetHashCode(row As ModelRowBase) As Int32
            ' ======================================================================
            ' rows with value of the '_containerRowIndex' >= 0
            ' models the same row (Classes of) emquivalence.
            Return (row.BasedOn._containerRowIndex And Int32.MaxValue)
        End Function

        ''' <summary>
        ''' Walks the chain starting at _buckets(bucketIndex). A containerRowIndex of -1 selects
        ''' matching by hash (first slot with an equal HashCode); any other value selects matching
        ''' by identity. previousEntryIndex receives the chain predecessor, or -1 when the match is
        ''' the head, which Free needs in order to unlink. Returns -1 when nothing is found or the
        ''' arrays are Nothing.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function GetEntryIndex(containerRowIndex As Int32, hashCode As Int32, bucketIndex As Int32, ByRef previousEntryIndex As Int32) As Int32
            ' Only _entries is tested, because _buckets is allocated and dropped together with it.
            If Not _entries Is Nothing Then
                Dim currentEntryIndex As Int32 = _buckets(bucketIndex)

                previousEntryIndex = -1

                If (containerRowIndex = -1) Then
                    Do Until (currentEntryIndex = -1)
                        If (_entries(currentEntryIndex).HashCode = hashCode) Then
                            Return (currentEntryIndex)
                        End If
                        previousEntryIndex = currentEntryIndex
                        currentEntryIndex = _entries(currentEntryIndex).NextEntryIndex
                    Loop
                Else
                    Do Until (currentEntryIndex = -1)
                        If (_entries(currentEntryIndex).ContainerRowIndex = containerRowIndex) Then
                            Return (currentEntryIndex)
                        End If
                        previousEntryIndex = currentEntryIndex
                        currentEntryIndex = _entries(currentEntryIndex).NextEntryIndex
                    Loop
                End If
            End If

            Return (-1)
        End Function

        ''' <summary>
        ''' Unlinks a slot from its chain using the predecessor found by GetEntryIndex; the slot's
        ''' own data and Count are left unchanged.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Sub Free(entryIndex As Int32, previousEntryIndex As Int32, bucketIndex As Int32)
            ' A predecessor of -1 means the slot is the chain head, so the bucket itself must
            ' point past it.
            If (previousEntryIndex = -1) Then
                _buckets(bucketIndex) = _entries(entryIndex).NextEntryIndex
            Else
                _entries(previousEntryIndex).NextEntryIndex = _entries(entryIndex).NextEntryIndex
            End If
        End Sub

        ''' <summary>
        ''' An oldIndex out of range throws; newIndex is clamped, so with Count 5 a newIndex of 99
        ''' becomes 4 and -3 becomes 0.
        ''' </summary>
        Public Overridable Sub Move(oldIndex As Int32, newIndex As Int32)
            Dim counter As Int32

            Dim eventArgs As NotifyCollectionChangedEventArgs

            SyncLock Me.WriteSyncObject

                SyncLock Me
                    counter = _register And CountFlags

                    If (oldIndex < 0 OrElse oldIndex >= counter) Then
                        Throw New IndexOutOfRangeException()
                    End If

                    If (newIndex < 0) Then
                        newIndex = 0
                    ElseIf (newIndex >= counter) Then
                        newIndex = counter - 1
                    End If

                    eventArgs = MoveCore(oldIndex, newIndex)
                End SyncLock

                If (eventArgs IsNot Nothing) Then
                    OnCollectionChanged(eventArgs)
                End If
            End SyncLock

        End Sub

        ''' <summary>
        ''' Reads the row through the default property, which takes the lock already held again.
        ''' Equal positions or a refusing AllowMove produce no change and no event.
        ''' </summary>
        Private Function MoveCore(oldIndex As Int32, newIndex As Int32) As NotifyCollectionChangedEventArgs
            Dim row As ModelRowBase = Me(oldIndex)

            If (Me.AllowMove(row) _
                    AndAlso (oldIndex <> newIndex)) Then

                Me.UpdateBucketsAndEntries(oldIndex, newIndex)

                Return (New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Move, row, newIndex, oldIndex))
            End If

            Return Nothing
        End Function

        Public Overridable Function NewRow() As ModelRowBase
            Return Me.Container.NewRow()
        End Function

        ' Summary:
        '     It occurs before the value of the collection is actually changed.
        Friend Custom Event PreviewCollectionChanged As NotifyCollectionChangedEventHandler
            AddHandler(value As NotifyCollectionChangedEventHandler)
                ' Handlers are kept as one combined delegate; Delegate.Combine with Nothing
                ' returns the other operand.
                SyncLock Me
                    If (_previewCollectionChanged Is Nothing) Then
                        _previewCollectionChanged = value
                    Else
                        _previewCollectionChanged = DirectCast([Delegate].Combine(_previewCollectionChanged, value), NotifyCollectionChangedEventHandler)
                    End If
                End SyncLock
            End AddHandler

            RemoveHandler(value As NotifyCollectionChangedEventHandler)
                SyncLock Me
                    If (_previewCollectionChanged IsNot Nothing AndAlso value IsNot Nothing) Then
                        _previewCollectionChanged = DirectCast([Delegate].Remove(_previewCollectionChanged, value), NotifyCollectionChangedEventHandler)

                        If (_previewCollectionChanged IsNot Nothing) Then
                            Dim invocationList() As [Delegate] = _previewCollectionChanged.GetInvocationList()

                            If (invocationList Is Nothing OrElse invocationList.Length = 0) Then
                                _previewCollectionChanged = Nothing
                            End If
                        End If
                    End If
                End SyncLock
            End RemoveHandler

            RaiseEvent(sender As Object, e As NotifyCollectionChangedEventArgs)
                ' The invocation list is copied under the lock and run outside it, so the lock is
                ' not held while handlers run; an exception in one handler is swallowed and the
                ' rest still run.
                Dim invocationList() As [Delegate]

                SyncLock Me
                    invocationList = _previewCollectionChanged?.GetInvocationList()
                End SyncLock

                If (invocationList IsNot Nothing) Then
                    For Each handler As NotifyCollectionChangedEventHandler In invocationList
                        Try
                            handler.Invoke(sender, e)
                        Catch
                        End Try
                    Next
                End If
            End RaiseEvent
        End Event

        ''' <summary>
        ''' Removes by identity, so the row must belong to Container. Child rows are removed first
        ''' unless suppressed; if that fails, the row stays and False is returned, though children
        ''' removed before the failure stay removed. The buckets are checked again inside the lock
        ''' because the cascade and other writers run without it.
        ''' </summary>
        Private Function Remove(row As ModelRowBase, suppressRemoveChildRows As Boolean) As Boolean
            Dim previousEntryIndex As Int32

            Dim eventArgs As NotifyCollectionChangedEventArgs = Nothing

            If (row.Container Is Me.Container _
                    AndAlso _buckets IsNot Nothing _
                    AndAlso Me.AllowRemove(row)) Then

                If (suppressRemoveChildRows OrElse Me.RemoveChildRows(row)) Then

                    SyncLock Me.WriteSyncObject

                        SyncLock Me
                            If (_buckets IsNot Nothing) Then
                                ' The row's non-negative container index selects identity
                                ' matching, so the hash argument -1 is not consulted.
                                Dim bucketIndex As Int32 = GetHashCode(row) Mod _buckets.Length
                                Dim entryIndex As Int32 = Me.GetEntryIndex(row._containerRowIndex, -1, bucketIndex, previousEntryIndex)

                                If (entryIndex <> -1) Then
                                    row = Me.RemoveAtCore(bucketIndex, entryIndex, previousEntryIndex)

                                    If (row IsNot Nothing) Then
                                        ' The event reports the position the row had before
                                        ' removal.
                                        eventArgs = New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Remove, row, entryIndex)
                                    End If
                                End If
                            End If
                        End SyncLock

                        If (eventArgs IsNot Nothing) Then
                            If (TypeOf Me.Container Is ModelTable AndAlso Me.Container._rows Is Me) Then
                                ' Only the table's own row list detaches the row; other
                                ' collections leave its state alone.
                                row.SetRowState(DataRowState.Detached)
                            End If

                            OnCollectionChanged(eventArgs)

                            Return True
                        End If
                    End SyncLock
                End If
            End If

            Return False
        End Function

        ' Summary:
        '     removes the row at the specified index of the collection.
        '
        ' Parameters:
        '   index:
        '     Index of the item to remove.
        '
        ' Returns:
        '     it returns a reference to the row removed by this collection.
        Public Function RemoveAt(index As Int32) As ModelRowBase
            Return Me.RemoveAt(index, suppressRemoveChildRows:=False)
        End Function

        ' Summary:
        '     removes the row at the specified index of the collection.
        '
        ' Parameters:
        '   index:
        '     Index of the item to remove.
        '
        '   suppressRemoveChildRows:
        '     True if all the child rows and all the child descendants rows are not to be
        '     requested for removing; False otherwise.
        '
        ' Returns:
        '     it returns a reference to the row removed by this collection.
        Private Function RemoveAt(index As Int32, suppressRemoveChildRows As Boolean) As ModelRowBase
            ' Validation and the child cascade run without the collection lock, so the slot is
            ' recorded first and checked again after relocking. If position index now holds
            ' another row, nothing is removed and Nothing is returned.
            Dim row As ModelRowBase = Nothing

            Dim rowCount As Int32
            Dim containerRowIndex As Int32 = -1

            SyncLock Me
                rowCount = _register And CountFlags
                If (index >= 0 AndAlso index < rowCount) Then
                    containerRowIndex = _entries(index).ContainerRowIndex
                End If
            End SyncLock

            If (index >= 0 _
                    AndAlso index < rowCount _
                    AndAlso Me.AllowRemove(Me.Container.GetRow(containerRowIndex))) Then

                ' The cascade may change other collections, and this one too when a child row
                ' lives in the same container; hence the second check below.
                If (suppressRemoveChildRows OrElse Me.RemoveChildRows(Me.Container.GetRow(containerRowIndex))) Then

                    SyncLock Me.WriteSyncObject

                        SyncLock Me
                            If (index < (_register And CountFlags) _
                                    AndAlso _entries(index).ContainerRowIndex = containerRowIndex) Then
                                row = Me.RemoveAtCore(index)
                            End If
                        End SyncLock

                        If (row IsNot Nothing) Then
                            If (TypeOf Me.Container Is ModelTable AndAlso Me.Container._rows Is Me) Then
                                row.SetRowState(DataRowState.Detached)
                            End If

                            OnCollectionChanged(New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Remove, row, index))

                            Return row
                        End If
                    End SyncLock
                End If
            End If

            Return Nothing
        End Function

        ''' <summary>
        ''' Removes the slot at position index: finds its bucket and chain predecessor through its
        ''' container index, then hands over to the 3-argument overload. Returns Nothing if the
        ''' chain search lands on a different slot. The caller holds the lock and passes a valid
        ''' position.
        ''' </summary>
        Protected Function RemoveAtCore(index As Int32) As ModelRowBase
            Dim previousEntryIndex As Int32

            Dim bucketIndex As Int32 = (_entries(index).HashCode Mod _buckets.Length)

            Dim entryIndex As Int32 = Me.GetEntryIndex(_entries(index).ContainerRowIndex, -1, bucketIndex, previousEntryIndex)

            If (entryIndex <> index) Then
                Return Nothing
            End If

            Return Me.RemoveAtCore(bucketIndex, entryIndex, previousEntryIndex)
        End Function

        ''' <summary>
        ''' Decrements Count, unlinks the slot, moves it to the end so that every later slot shifts
        ''' down one with renumbered links, and clears the freed end slot. Example: A B C D with B
        ''' removed at 1 gives Count 3, C and D at 1 and 2, and slot 3 set to Empty. Removing the
        ''' last row drops both arrays.
        ''' </summary>
        Private Function RemoveAtCore(bucketIndex As Int32, entryIndex As Int32, previousEntryIndex As Int32) As ModelRowBase
            Dim newCount As Int32

            Dim row As ModelRowBase

            ' Any removal ends BeginInit cursor mode; EndInit and GetNextUnusedRow therefore keep
            ' their own copy of the position.
            _firstUnusedRowIndex = -1

            ' update _register
            _register -= 1

            newCount = _register And CountFlags

            ' The row is fetched before its slot is moved and overwritten, since it is the return
            ' value.
            row = Me.Container.GetRow(_entries(entryIndex).ContainerRowIndex)

            If (newCount <> 0) Then
                Me.Free(entryIndex, previousEntryIndex, bucketIndex)

                ' A slot already at the end needs no shift.
                If (entryIndex < newCount) Then
                    Me.UpdateBucketsAndEntries(entryIndex, newCount)
                End If

                _entries(newCount) = Entry.Empty
            Else
                _buckets = Nothing
                _entries = Nothing
            End If

            Return (row)
        End Function

        ''' <summary>
        ''' Removes, depth first, every row reachable through the table's child relations: all
        ''' direct children, then the children of nested relations below them, each before its
        ''' parent. Returns True at once for collections that are not a table's own list, and False
        ''' as soon as one child removal is refused.
        ''' </summary>
        Private Function RemoveChildRows(row As ModelRowBase) As Boolean
            Dim childRows As Object

            Dim currentTable As ModelTable

            If (Not TypeOf Me.Container Is ModelTable _
                    OrElse Me.Container._rows IsNot Me) Then

                Return True
            End If

            ' The stack holds two kinds of items: child-row collections still to be expanded, and
            ' single rows waiting to be removed. A row is pushed before its nested children, so
            ' the children are popped and removed first.
            Dim pendingItems As Stack = New Stack()
            currentTable = DirectCast(Me.Container, ModelTable)

            Dim relations() As ModelRelation = currentTable.ChildRelations
            Dim indexContainer As IndexContainer = Me.Container.IndexContainer

            ' One child collection per child relation, found through the index on the child column
            ' for this row's parent-column value.
            For relationIndex As Int32 = 0 To relations.Length - 1
                ' child rows not allowed to be removed
                Call pendingItems.Push(indexContainer.GetIndex(relations(relationIndex).ChildColumn)(row(relations(relationIndex).ParentColumn)))
            Next

            Do While (pendingItems.Count <> 0)
                childRows = pendingItems.Pop
                If (TypeOf childRows Is ModelRowCollection) Then
                    Dim rows() As ModelRowBase = DirectCast(childRows, ModelRowCollection).ToArray()

                    If (rows.Length <> 0) Then
                        ' relations follows the table of the rows being expanded; all rows of one
                        ' child collection are treated as sharing the table of the first.
                        If Not rows(0).Container Is currentTable Then
                            currentTable = DirectCast(rows(0).Container, ModelTable)
                            relations = currentTable.ChildRelations
                        End If

                        For rowIndex As Int32 = 0 To rows.Length - 1
                            row = rows(rowIndex)
                            pendingItems.Push(row) ' push cursor
                            For index As Int32 = 0 To relations.Length - 1
                                ' Below the first level only nested relations are followed; the
                                ' first level takes every child relation.
                                If (relations(index).Nested) Then
                                    ' child rows not allowed to be removed
                                    Dim nestedChildRows As ModelRowCollection = indexContainer.GetIndex(relations(index).ChildColumn)(row(relations(index).ParentColumn))

                                    If (nestedChildRows.Count <> 0) Then
                                        pendingItems.Push(nestedChildRows)
                                    End If
                                End If
                            Next index
                        Next rowIndex
                    End If
                Else
                    row = DirectCast(childRows, ModelRowBase)

                    ' Removed with suppressRemoveChildRows True, since the stack has already
                    ' handled this row's descendants.
                    If Not row.Container._rows.Remove(row, True) Then
                        Return False
                    End If
                End If
            Loop

            Return True
        End Function

        ''' <summary>
        ''' Allocates on first use (3 slots), or grows when Count has reached one of the listed
        ''' sizes, rehashing every live slot into new buckets. Any other Count returns the current
        ''' length unchanged. Returns the array length, which callers then use as the modulus.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function Resize() As Int32
            If (_entries Is Nothing) Then
                ' initialize a new collection. 
                _entries = New Entry(2) {}
                _buckets = New Int32(2) {-1, -1, -1}
                Return (3)
            End If

            Dim newLength As Int32
            Dim counter As Int32

            Dim itemBuffer() As Entry

            counter = _register And CountFlags

            ' Each step is a little more than double the previous one: 3, 7, 17, 37, 79 and so on.
            Select Case counter

                Case 3 : newLength = 7
                Case 7 : newLength = 17
                Case 17 : newLength = 37
                Case 37 : newLength = 79
                Case 79 : newLength = 163
                Case 163 : newLength = 331
                Case 331 : newLength = 673
                Case 673 : newLength = 1361
                Case 1361 : newLength = 2729
                Case 2729 : newLength = 5471
                Case 5471 : newLength = 10_949
                Case 10_949 : newLength = 21_911
                Case 21_911 : newLength = 43_853
                Case 43_853 : newLength = 87_719
                Case 87_719 : newLength = 175_447
                Case 175_447 : newLength = 350_899
                Case 350_899 : newLength = 701_819
                Case 701_819 : newLength = 1_403_641
                Case 1_403_641 : newLength = 2_807_303
                Case 2_807_303 : newLength = 5_614_657
                Case 5_614_657 : newLength = 11_229_331
                Case 11_229_331 : newLength = 22_458_671
                Case 22_458_671 : newLength = 44_917_381
                Case 44_917_381 : newLength = 89_478_481
                Case 89_478_481 : newLength = Int32.MaxValue

                ' Count is not a listed size, so there is no growth. AddCore calls Resize only
                ' when Count equals the length, and every length comes from this table or the
                ' initial 3.
                Case Else : Return (_entries.Length)

            End Select

            ' initialize a new buckets array.
            _buckets = New Int32(newLength - 1) {}

            ' Every bucket must start at -1, the empty-chain value the initial array sets
            ' explicitly; this fill prepares the grown array before rehashing.
            Call MemSet(_buckets, 255)

            ' copy old buckets and entries
            counter = _register And CountFlags
            itemBuffer = New Entry(newLength - 1) {}

            ' Old slots keep their positions; only chain links are rebuilt below.
            Array.Copy(_entries, itemBuffer, _entries.Length)
            _entries = itemBuffer

            ' Slots are relinked in ascending order, each becoming its bucket's new head. Count is
            ' odd at every growth point, so the pairs cover 0..Count-2 and the single call covers
            ' the last slot.
            For index As Int32 = 0 To counter - 2 Step 2
                Call UpdateBucketAndEntry(index, newLength)
                Call UpdateBucketAndEntry(index + 1, newLength)
            Next

            Call UpdateBucketAndEntry(counter - 1, newLength)

            Return (newLength)
        End Function

        ''' <summary>
        ''' Returns the listed instance of the row cast to TModelRowBase, or Nothing if the row is
        ''' not listed or not of that type. Because IndexOf also matches by base row, the result can
        ''' be a different instance from the argument.
        ''' </summary>
        Public Function [TryCast](Of TModelRowBase As ModelRowBase)(row As ModelRow) As TModelRowBase
            Dim index As Int32

            SyncLock Me

                index = Me.IndexOf(row)

                If (index <> -1) Then
                    Return (TryCast(Me.Container.GetRow(_entries(index).ContainerRowIndex), TModelRowBase))
                End If

                Return Nothing
            End SyncLock
        End Function

        ''' <summary>
        ''' Moves the slot at oldEntryIndex to newEntryIndex, shifts the slots between by one toward
        ''' the gap, and rewrites every chain link and bucket head so each still reaches the same
        ''' row. Example with 5 slots, old 3, new 1: slots 1 and 2 move to 2 and 3 and slot 3 goes
        ''' to 1; a link to 2 becomes 3, and a link to 3 becomes 1.
        ''' </summary>
        Private Sub UpdateBucketsAndEntries(oldEntryIndex As Int32, newEntryIndex As Int32)
            Dim tempEntry As Entry
            Dim lowerIndex As Int32
            Dim upperIndex As Int32

            If (oldEntryIndex < newEntryIndex) Then

                ' oldEntryIndex [<...>] ---> newEntryIndex
                lowerIndex = oldEntryIndex
                upperIndex = newEntryIndex

                ' Links are renumbered in place first and the moving slot is captured; the block
                ' copy then shifts the slots with their already corrected links.
                tempEntry = Me.UpdateBucketsAndEntries(oldEntryIndex, newEntryIndex,
                                oldEntryIndex, newEntryIndex, -1)

                Array.Copy(_entries, oldEntryIndex + 1, _entries, oldEntryIndex,
                        newEntryIndex - oldEntryIndex)

            Else

                ' newEntryIndex <---[...>] oldEntryIndex 
                lowerIndex = newEntryIndex
                upperIndex = oldEntryIndex

                tempEntry = Me.UpdateBucketsAndEntries(oldEntryIndex, newEntryIndex,
                                newEntryIndex, oldEntryIndex, +1)

                Array.Copy(_entries, newEntryIndex, _entries, newEntryIndex + 1,
                        oldEntryIndex - newEntryIndex)

            End If

            ' update  collection entry 
            _entries(newEntryIndex) = tempEntry

            ' IDX and index callbacks are refreshed for every position in the shifted range, but
            ' only on the base container's main collection with synchronization on.
            If (Me.Container.BasedOn._rows Is Me _
                    AndAlso Me._allowIdxSynchronization) Then

                For num As Int32 = lowerIndex To upperIndex
                    Call UpdateRowIndex(num)
                Next

            End If

        End Sub

        ''' <summary>
        ''' Renumbers the links of all live slots: links to oldEntryIndex become newEntryIndex, and
        ''' links into lowerBound..upperBound move by offset. Bucket heads change only when they
        ''' point into the range, so only range slots check them, against a copy taken before any
        ''' change so that a head is not updated twice. Returns the moving slot after its own link
        ''' was fixed.
        ''' </summary>
        Private Function UpdateBucketsAndEntries(oldEntryIndex As Int32, newEntryIndex As Int32, lowerBound As Int32, upperBound As Int32, offset As Int32) As Entry
            Dim rowCount As Int32 = _register And CountFlags
            Dim length As Int32 = _buckets.Length
            Dim buckets(length - 1) As Int32

            Array.Copy(_buckets, buckets, length)

            ' Slots below the range get their links updated only, in pairs with one call for an
            ' odd leftover.
            For index As Int32 = 0 To lowerBound - 2 Step 2
                Call UpdateEntry(index, oldEntryIndex, newEntryIndex, lowerBound, upperBound, offset)
                Call UpdateEntry(index + 1, oldEntryIndex, newEntryIndex, lowerBound, upperBound, offset)
            Next

            If ((lowerBound And 1) = 1) Then
                Call UpdateEntry(lowerBound - 1, oldEntryIndex, newEntryIndex, lowerBound, upperBound, offset)
            End If

            ' Range slots get heads and links updated. The pairs cover lowerBound..upperBound when
            ' the span holds an even count; otherwise the extra call below handles upperBound.
            ' Example: 1..3 is covered as 1-2 in the loop and 3 after.
            For index As Int32 = lowerBound To upperBound - 1 Step 2
                Call UpdateBucketAndEntry(buckets, index, length, oldEntryIndex, newEntryIndex, lowerBound, upperBound, offset)
                Call UpdateBucketAndEntry(buckets, index + 1, length, oldEntryIndex, newEntryIndex, lowerBound, upperBound, offset)
            Next

            If (((upperBound - lowerBound) And 1) = 0) Then
                Call UpdateBucketAndEntry(buckets, upperBound, length, oldEntryIndex, newEntryIndex, lowerBound, upperBound, offset)
            End If

            ' Covers slots above the range up to Count - 1; in the removal case upperBound equals
            ' Count and this part is skipped.
            If (upperBound < rowCount) Then
                For index As Int32 = upperBound + 1 To rowCount - 2 Step 2
                    Call UpdateEntry(index, oldEntryIndex, newEntryIndex, lowerBound, upperBound, offset)
                    Call UpdateEntry(index + 1, oldEntryIndex, newEntryIndex, lowerBound, upperBound, offset)
                Next

                If (((rowCount - upperBound) And 1) = 0) Then
                    Call UpdateEntry(rowCount - 1, oldEntryIndex, newEntryIndex, lowerBound, upperBound, offset)
                End If
            End If

            Return _entries(oldEntryIndex)
        End Function

        ''' <summary>
        ''' A head equal to the slot being processed follows that slot: to newEntryIndex for the
        ''' moving slot, and by offset for the others. buckets is the copy taken beforehand, while
        ''' writes go to _buckets.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub UpdateBucketAndEntry(buckets() As Int32, currentEntryIndex As Int32, length As Int32, oldEntryIndex As Int32, newEntryIndex As Int32, minNextEntryIndex As Int32, maxNextEntryIndex As Int32, offset As Int32)
            Dim bucketIndex As Int32 = _entries(currentEntryIndex).HashCode Mod length

            If (buckets(bucketIndex) = currentEntryIndex) Then
                If (currentEntryIndex = oldEntryIndex) Then
                    _buckets(bucketIndex) = newEntryIndex
                Else
                    _buckets(bucketIndex) += offset
                End If
            End If

            Call UpdateEntry(currentEntryIndex, oldEntryIndex, newEntryIndex, minNextEntryIndex, maxNextEntryIndex, offset)
        End Sub

        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub UpdateBucketAndEntry(entryIndex As Int32, length As Int32)
            Dim bucketIndex As Int32 = _entries(entryIndex).HashCode Mod length

            _entries(entryIndex).NextEntryIndex = _buckets(bucketIndex)
            _buckets(bucketIndex) = entryIndex
        End Sub

        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub UpdateEntry(currentEntryIndex As Int32, oldEntryIndex As Int32, newEntryIndex As Int32, minNextEntryIndex As Int32, maxNextEntryIndex As Int32, offset As Int32)
            Dim nextEntryIndex As Int32 = _entries(currentEntryIndex).NextEntryIndex

            If (nextEntryIndex = oldEntryIndex) Then
                _entries(currentEntryIndex).NextEntryIndex = newEntryIndex
            ElseIf (nextEntryIndex >= minNextEntryIndex AndAlso nextEntryIndex <= maxNextEntryIndex) Then
                _entries(currentEntryIndex).NextEntryIndex = nextEntryIndex + offset
            End If
        End Sub

        ''' <summary>
        ''' Rebuckets the slot at entryIndex when its row's hash changes: the slot is found in its
        ''' old chain, unlinked, given the new hash and placed at the head of the new chain. Its
        ''' position in the collection does not change. If the slot is not found in the old chain,
        ''' nothing happens.
        ''' </summary>
        Protected Sub UpdateHashCode(entryIndex As Int32, hashCode As Int32)
            SyncLock Me
                If (_entries IsNot Nothing AndAlso _entries(entryIndex).HashCode <> hashCode) Then
                    Dim length As Int32 = _buckets.Length
                    Dim bucketIndex As Int32 = _entries(entryIndex).HashCode Mod length
                    Dim previousEntryIndex As Int32 = -1
                    Dim currentEntryIndex As Int32 = _buckets(bucketIndex)

                    Do While (currentEntryIndex <> -1)
                        If (currentEntryIndex = entryIndex) Then
                            Me.Free(entryIndex, previousEntryIndex, bucketIndex)

                            bucketIndex = hashCode Mod length

                            _entries(entryIndex).HashCode = hashCode
                            _entries(entryIndex).NextEntryIndex = _buckets(bucketIndex)
                            _buckets(bucketIndex) = entryIndex

                            Return
                        End If

                        previousEntryIndex = currentEntryIndex
                        currentEntryIndex = _entries(currentEntryIndex).NextEntryIndex
                    Loop
                End If
            End SyncLock
        End Sub

        ''' <summary>
        ''' Position-based overload: fetches the row at entryIndex from the container.
        ''' </summary>
        Private Sub UpdateRowIndex(entryIndex As Int32)
            Call UpdateRowIndex(Me.Container.GetRow(_entries(entryIndex).ContainerRowIndex), entryIndex)
        End Sub

        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub UpdateRowIndex(row As ModelRowBase, entryIndex As Int32)
            If (row IsNot Nothing) Then
                If (_allowIdxSynchronization) Then
                    row("IDX") = entryIndex
                End If

                row.OnRowIndexChanged(entryIndex)
            End If
        End Sub

        ''' <summary>
        ''' Stores the first observer directly and switches to an array at the second; each further
        ''' add allocates a new array one element longer. Duplicates are not detected, and Nothing
        ''' is ignored.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub AddObserverCore(observer As Object)
            Dim observers As Object()

            Dim currentObservers As Object = _observers
            Dim length As Int32 = 0

            If (observer Is Nothing) Then Return

            If (currentObservers Is Nothing) Then
                _observers = observer
                Return
            End If

            If (TypeOf currentObservers Is Object()) Then
                observers = DirectCast(currentObservers, Object())
                length = observers.Length

                Dim newObservers(length) As Object
                Array.Copy(observers, newObservers, length)
                newObservers(length) = observer

                _observers = newObservers
            Else
                _observers = New Object() {currentObservers, observer}
            End If

        End Sub

        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Shared Function CompareObservers(x As Object, y As Object) As Boolean
            Try
                Return (x Is y OrElse If(x IsNot Nothing, x.Equals(y), y.Equals(x)))
            Catch
                Return False
            End Try
        End Function

        Public Custom Event CollectionChanged As NotifyCollectionChangedEventHandler Implements INotifyCollectionChanged.CollectionChanged
            AddHandler(value As NotifyCollectionChangedEventHandler)
                ' A delegate whose target implements IObserver is stored as that target, so
                ' dispatch goes through IObserver.CollectionChanged instead of the delegate's
                ' method; other delegates are stored as they are.
                SyncLock Me
                    If (value IsNot Nothing) Then
                        AddObserverCore(If(TypeOf value.Target Is IObserver, value.Target, value))
                    End If
                End SyncLock
            End AddHandler

            RemoveHandler(value As NotifyCollectionChangedEventHandler)
                SyncLock Me
                    ' Removal looks for the same stored form: the IObserver target or the delegate
                    ' itself.
                    RemoveObserverCore(If(TypeOf value.Target Is IObserver, value.Target, value))
                End SyncLock
            End RemoveHandler

            RaiseEvent(sender As Object, e As NotifyCollectionChangedEventArgs)
                ' _observers is read once without the lock; because AddObserverCore never changes
                ' an array in place, iteration works on that snapshot.
                Dim currentObservers As Object = _observers

                If (currentObservers IsNot Nothing) Then
                    If (TypeOf currentObservers Is Object()) Then
                        Dim observers() As Object = DirectCast(currentObservers, Object())

                        For index As Int32 = 0 To observers.Length - 1
                            OnCollectionChanged(observers(index), e)
                        Next
                    Else
                        OnCollectionChanged(currentObservers, e)
                    End If
                End If
            End RaiseEvent
        End Event

        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub OnCollectionChanged(observer As Object, e As NotifyCollectionChangedEventArgs)
            Try
                If (TypeOf observer Is NotifyCollectionChangedEventHandler) Then
                    DirectCast(observer, NotifyCollectionChangedEventHandler).Invoke(Me, e)
                Else
                    DirectCast(observer, IObserver).CollectionChanged(Me, e)
                End If
            Catch
            End Try
        End Sub

        ''' <summary>
        ''' While SuspendEvents is in effect, the notification is dropped and only bit 30 is set,
        ''' and ResumeEvents later sends one Reset; the result is then False. Otherwise preview
        ''' handlers run first and observers second, without the Me lock, though callers still hold
        ''' WriteSyncObject.
        ''' </summary>
        Protected Overridable Function OnCollectionChanged(e As NotifyCollectionChangedEventArgs) As Boolean
            SyncLock Me
                If (_suspendEventsCounter <> 0) Then
                    _register = _register Or PendingCollectionChangedResetFlag
                    Return False
                End If
            End SyncLock

            If (_previewCollectionChanged IsNot Nothing) Then
                RaiseEvent PreviewCollectionChanged(Me, e)
            End If

            If (_observers IsNot Nothing) Then
                RaiseEvent CollectionChanged(Me, e)
            End If

            Return True
        End Function

        ''' <summary>
        ''' Observers added here are called through IObserver.CollectionChanged, the same way as
        ''' delegate subscriptions whose target is an IObserver.
        ''' </summary>
        Public Sub AddObserver(observer As IObserver)
            SyncLock Me
                AddObserverCore(observer)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Lists observers breadth first: this collection's own, then those of every observer that
        ''' is itself an IObserverContainerImpl, and so on, yielding containers as well as plain
        ''' observers.
        ''' </summary>
        Public Iterator Function GetObservers() As IEnumerable
            Dim observer As Object = Nothing
            Dim observers() As Object = Nothing
            Dim pendingContainers As New Queue(Of IObserverContainerImpl)()

            pendingContainers.Enqueue(Me)

            Do While (pendingContainers.Count <> 0)
                ' The returned count decides which ByRef output holds the result: 1 means
                ' observer, and more means observers.
                Dim observerCount As Int32 = pendingContainers.Dequeue().GetObservers(observer, observers)

                If (observerCount = 1) Then
                    If (TypeOf observer Is IObserverContainerImpl) Then
                        pendingContainers.Enqueue(DirectCast(observer, IObserverContainerImpl))
                    End If

                    Yield observer
                ElseIf (observerCount <> 0) Then
                    For index As Int32 = 0 To observers.Length - 1
                        observer = observers(index)

                        If (TypeOf observer Is IObserverContainerImpl) Then
                            pendingContainers.Enqueue(DirectCast(observer, IObserverContainerImpl))
                        End If

                        Yield observer
                    Next
                End If
            Loop
        End Function

        ''' <summary>
        ''' Same breadth-first walk, but yields only TObserver instances; an observer that is a
        ''' TObserver is not expanded further, even if it is also a container.
        ''' </summary>
        Public Iterator Function GetObservers(Of TObserver)() As IEnumerable(Of TObserver)
            Dim observer As Object = Nothing
            Dim observers() As Object = Nothing
            Dim pendingContainers As New Queue(Of IObserverContainerImpl)()

            pendingContainers.Enqueue(Me)

            Do While (pendingContainers.Count <> 0)
                Dim observerCount As Int32 = pendingContainers.Dequeue().GetObservers(observer, observers)

                If (observerCount = 1) Then
                    If (TypeOf observer Is TObserver) Then
                        Yield CType(observer, TObserver)
                    ElseIf (TypeOf observer Is IObserverContainerImpl) Then
                        pendingContainers.Enqueue(DirectCast(observer, IObserverContainerImpl))
                    End If
                ElseIf (observerCount <> 0) Then
                    For index As Int32 = 0 To observers.Length - 1
                        observer = observers(index)

                        If (TypeOf observer Is TObserver) Then
                            Yield CType(observer, TObserver)
                        ElseIf (TypeOf observer Is IObserverContainerImpl) Then
                            pendingContainers.Enqueue(DirectCast(observer, IObserverContainerImpl))
                        End If
                    Next
                End If
            Loop
        End Function

        ''' <summary>
        ''' Returns 0 with no output, 1 with the single observer in observer, or the array length
        ''' with the stored array itself in observers.
        ''' </summary>
        Private Function IObserverContainerImpl_GetObservers(ByRef observer As Object, ByRef observers() As Object) As Int32 Implements IObserverContainerImpl.GetObservers
            SyncLock Me
                If (_observers Is Nothing) Then
                    Return 0
                End If

                If (TypeOf _observers Is Object()) Then
                    observers = DirectCast(_observers, Object())
                    Return observers.Length
                End If

                observer = _observers
                Return 1
            End SyncLock
        End Function

        Public Sub RemoveObserver(observer As IObserver)
            SyncLock Me
                RemoveObserverCore(observer)
            End SyncLock
        End Sub

    End Class

End Namespace
