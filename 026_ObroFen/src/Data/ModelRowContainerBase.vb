' Keeps a container's rows in a slot array and routes property-change handlers, tags, detail views
' and extended properties for those rows and their columns through tries owned by the container.
' Each row gets a slot index from CreateContainerRowIndex. A slot holds the row strongly, or holds
' a WeakReference while the row is detached; once freed, it holds the Integer index of the next
' free slot, so freed slots form a chain headed by _nextFreeEntryIndex. Handlers sit in
' _propertyChangedManager: the root holds container-wide handlers, and nodes under it are keyed by
' a column or by a row's slot index. Deeper nodes are keyed by a row under a column or by a
' lower-cased property name, and each row and column caches its own node index. Slot and tag
' changes are made while locking the row collection, handler lookups lock the handler trie, and
' the nested service class gives rows and columns access to this shared state through their
' container.
#Region " Imports "

Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.CompilerServices
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Common.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.ComponentModel
Imports ObroFen.Data.ComponentModel.Generic
Imports ObroFen.Data.Storage
Imports ObroFen.Diagnostics
Imports ObroFen.Interfaces
Imports ObroFen.Threading

#End Region

Namespace Data
    Partial Public MustInherit Class ModelRowContainerBase
        Inherits ModelRowCollection.ModelRowCollectionService
        Implements ISealable
        Implements IExtendedPropertiesContainer

#Region " Fields "

        ''' <summary>
        ''' Extended-property store shared with the rows and columns of this container, since the
        ''' service's GetPropertiesStorage returns it; a node keyed at the root by an item itself
        ''' holds that item's properties.
        ''' </summary>
        Friend _extendedPropertiesStorage As New Trie(Of Object, Object)
        ''' <summary>
        ''' Head of the chain of freed slots in _entries; each freed slot holds the Integer index of
        ''' the next one and -1 ends the chain, so -1 here means no slot is free.
        ''' </summary>
        Private _nextFreeEntryIndex As Integer = -1
        ''' <summary>
        ''' Handler trie whose root, index -1, holds container-wide handlers; keys are compared
        ''' through PropertyNameEqualityComparer.
        ''' </summary>
        Friend _propertyChangedManager As New Trie(Of Object, System.ComponentModel.PropertyChangedEventHandler)(New PropertyNameEqualityComparer())
        ''' <summary>
        ''' Slot array indexed by a row's _containerRowIndex; a slot holds a row, a WeakReference to
        ''' a detached row, an Integer link of the free chain, or Nothing after Purge trims weak
        ''' entries.
        ''' </summary>
        Private _entries As Object() = New Object(StorageManager.NormalizeCapacity(0) - 1) {}
        ''' <summary>
        ''' Number of slots holding a row or a WeakReference, including weak ones whose target is
        ''' already collected; free-chain links are not counted, and ClearRows uses this count to
        ''' know when its scan can stop.
        ''' </summary>
        Private _count As Integer
        ''' <summary>
        ''' Also serves as the lock object for the slots, _count, the free chain, sealing, detail
        ''' views and tags.
        ''' </summary>
        Protected Friend _rows As ModelRowCollection
        Friend _valueLists As ValueLists
        Friend _valueList As DefaultReadOnlyProperty(Of String, ModelRowCollection)
        ''' <summary>
        ''' Created on first use by GetDetailViews; holds one node per row slot index, keyed under
        ''' the root with a Nothing type marker.
        ''' </summary>
        Friend _detailViews As DetailViewTrie
        ''' <summary>
        ''' Row tags, keyed under the root by (GetType(Integer), slot index); created lazily and set
        ''' back to Nothing when the last tag is removed.
        ''' </summary>
        Friend _rowTags As Trie(Of Object, Object)
        ''' <summary>
        ''' Column tags keyed by column name, plus the container's own tags under a node keyed
        ''' (Nothing, 0); created lazily and reset to Nothing when emptied.
        ''' </summary>
        Friend _columnTags As Trie(Of Object, Object)

#End Region

#Region " Constructors "

        ''' <summary>
        ''' The row collection is created before the other fields are set; _valueList reads from the
        ''' given value lists through ValueListDefinition.
        ''' </summary>
        Friend Sub New(ByVal valueLists As ValueLists)
            _rows = CreateRowCollection()
            _valueLists = valueLists
            _valueList = New DefaultReadOnlyProperty(Of String, ModelRowCollection)(valueLists, AddressOf ValueListDefinition)
        End Sub

#End Region

#Region " Events "

        ''' <summary>
        ''' Raised by a row's or column's Dispose before the item marks itself disposed, with the
        ''' item as sender.
        ''' </summary>
        Public Event PreviewItemDisposed As EventHandler
        ''' <summary>
        ''' Raised after the container has pinned a non-detached row in its slot, so listeners see
        ''' the row already held strongly.
        ''' </summary>
        Public Event PreviewRowStateChanged As EventHandler(Of ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState))

#End Region

#Region " Properties "

        ''' <summary>
        ''' The sealing state is entirely that of the row collection.
        ''' </summary>
        Public ReadOnly Property CanUnseal() As Boolean Implements ISealable.CanUnseal
            Get
                Return _rows.CanUnseal
            End Get
        End Property

        Public ReadOnly Property IsSealed() As Boolean Implements ISealable.IsSealed
            Get
                Return _rows.IsSealed
            End Get
        End Property

        Public ReadOnly Property Rows() As ModelRowCollection
            Get
                Return _rows
            End Get
        End Property

#End Region

#Region " Methods "

#Region " ISealable Members "

        ''' <summary>
        ''' Locking _rows keeps sealing from interleaving with CreateContainerRowIndex, which checks
        ''' IsSealed under the same lock before handing out a slot.
        ''' </summary>
        Public Sub Seal() Implements ISealable.Seal
            SyncLock _rows
                _rows.Seal()
            End SyncLock
        End Sub

        Public Sub Seal(ByVal unsealKey As Object) Implements ISealable.Seal
            SyncLock _rows
                _rows.Seal(unsealKey)
            End SyncLock
        End Sub

        Public Sub Unseal(ByVal key As Object) Implements ISealable.Unseal
            SyncLock _rows
                _rows.Unseal(key)
            End SyncLock
        End Sub

#End Region

#Region " ExtendedPropertiesContainer "

        ''' <summary>
        ''' Returns Nothing: a container has no container of its own to inherit extended properties
        ''' from.
        ''' </summary>
        Protected Overridable Function GetInheritedPropertiesContainer() As IExtendedPropertiesContainer _
            Implements IExtendedPropertiesContainer.GetInheritedPropertiesContainer

            Return Nothing
        End Function

        Private Function GetLogicalRemovedTrieIndex(ByVal ensureIndex As Boolean) As Integer _
            Implements IExtendedPropertiesContainer.GetLogicalRemovedTrieIndex

            ' Not h equals -h - 1, so the key is -h - 2; a hash code of 5 gives -7. The node sits
            ' at the root, keyed by this object and that number.
            Dim logicalRemovedKey As Integer = (Not GetHashCode()) - 1

            ' With ensureIndex the node is created when missing; without it an absent node is
            ' reported as -1, which RemoveRowCore checks before calling RemoveAt.
            If ensureIndex Then
                GetLogicalRemovedTrieIndex = _extendedPropertiesStorage.IndexOf(-1, Me, logicalRemovedKey)
            Else
                GetLogicalRemovedTrieIndex = _extendedPropertiesStorage.TryIndexOf(-1, Me, logicalRemovedKey)
            End If
        End Function

        ''' <summary>
        ''' This item's own extended-property node, keyed at the root by the object itself, with the
        ''' same create-or-probe choice as above.
        ''' </summary>
        Private Function GetPropertiesTrieIndex(ByVal ensureIndex As Boolean) As Integer _
            Implements IExtendedPropertiesContainer.GetPropertiesTrieIndex

            If ensureIndex Then
                GetPropertiesTrieIndex = _extendedPropertiesStorage.IndexOf(Me)
            Else
                GetPropertiesTrieIndex = _extendedPropertiesStorage.TryIndexOf(Me)
            End If
        End Function

        Private Function GetPropertiesStorage() As Trie(Of Object, Object) _
            Implements IExtendedPropertiesContainer.GetPropertiesStorage

            Return _extendedPropertiesStorage
        End Function

#End Region

#Region " AddHandler "

        ''' <summary>
        ''' Registers a handler at one of four levels: no row and no column puts it at the root so
        ''' it hears every change, a column alone hears that column on any row, a row alone hears
        ''' any change on that row, and both together hear only that cell. A Nothing handler is
        ''' ignored without checking the other arguments.
        ''' </summary>
        Public Sub [AddHandler](ByVal handler As System.ComponentModel.PropertyChangedEventHandler, _
                                Optional ByVal row As ModelRowBase = Nothing, _
                                Optional ByVal column As ModelColumn = Nothing)

            If handler IsNot Nothing Then
                If row IsNot Nothing AndAlso row.Container IsNot Me Then
                    Throw New ArgumentException("Given row does not belong to container.")
                End If
                If column IsNot Nothing AndAlso column.Container IsNot Me Then
                    Throw New ArgumentException("Given column does not belong to container.")
                End If

                ' GetPropertyChangedTrieIndex creates the needed nodes and writes the row's or
                ' column's cached index, so it runs under the same lock the lookups use.
                SyncLock _propertyChangedManager
                    AddHandlerCore(handler, GetPropertyChangedTrieIndex(row, column))
                End SyncLock
            End If
        End Sub

        ''' <summary>
        ''' Registers a handler for one property name on one row; names match case-insensitively
        ''' because each character is lower-cased with the invariant culture before it becomes a
        ''' trie key.
        ''' </summary>
        Public Sub [AddHandler](ByVal handler As System.ComponentModel.PropertyChangedEventHandler, _
                                ByVal propertyName As String, _
                                ByVal row As ModelRowBase)

            If handler IsNot Nothing Then
                If row Is Nothing Then Throw New ArgumentNullException("row")
                If String.IsNullOrEmpty(propertyName) Then Throw New ArgumentNullException("propertyName")
                If row.Container IsNot Me Then
                    Throw New ArgumentException("Given row does not belong to container.")
                End If

                SyncLock _propertyChangedManager
                    AddHandlerCore(handler, GetPropertyChangedTrieIndex(propertyName, row))
                End SyncLock
            End If
        End Sub

        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub AddHandlerCore(ByVal handler As System.ComponentModel.PropertyChangedEventHandler, ByVal trieIndex As Integer)
            ' Keeps a single multicast delegate per node, so adding the same handler twice makes
            ' it run twice and each removal takes one copy away.
            Dim existingHandler As System.ComponentModel.PropertyChangedEventHandler = _propertyChangedManager.Value(trieIndex)
            _propertyChangedManager.Value(trieIndex) = If(existingHandler Is Nothing, handler, _
                DirectCast([Delegate].Combine(existingHandler, handler), System.ComponentModel.PropertyChangedEventHandler))
        End Sub

#End Region

#Region " ClearRows "

        ''' <summary>
        ''' Does nothing unless the row collection permits clearing. The collection is emptied
        ''' first, then every slot's row is marked removed and disposed, the slot array returns to
        ''' minimal capacity, and detail views are cleared last, outside the lock.
        ''' </summary>
        Public Overridable Sub ClearRows()
            Dim entryIndex As Integer
            Dim detailViews As DetailViewTrie
            Dim row As ModelRowBase

            If ModelRowCollection.ModelRowCollectionService.AllowClear(_rows) Then
                entryIndex = -1
                _rows.Clear()

                SyncLock _rows
                    ' Scans from slot 0 and stops once _count entries have been seen, skipping
                    ' free-chain links and empty slots without counting them; _count must
                    ' therefore equal the number of slots holding a row or a WeakReference.
                    Do While _count <> 0
                        entryIndex += 1

                        If TypeOf _entries(entryIndex) Is ModelRowBase Then
                            Dim containedRow As ModelRowBase = DirectCast(_entries(entryIndex), ModelRowBase)
                            ' Setting the high bit marks the row as removed before Dispose runs,
                            ' so RemoveRowCore(row) returns at once with the masked index instead
                            ' of touching the free chain while the array is being rebuilt.
                            containedRow._containerRowIndex = containedRow._containerRowIndex Or Integer.MinValue
                            containedRow.Dispose()
                        ElseIf TypeOf _entries(entryIndex) Is WeakReference Then
                            ' A collected weak target still counts toward _count, so the decrement
                            ' below runs for it as well even though there is nothing to dispose.
                            row = DirectCast(DirectCast(_entries(entryIndex), WeakReference).Target, ModelRowBase)
                            If row IsNot Nothing Then
                                row._containerRowIndex = row._containerRowIndex Or Integer.MinValue
                                row.Dispose()
                            End If
                        Else
                            Continue Do
                        End If

                        _count -= 1
                    Loop

                    _entries = New Object(StorageManager.NormalizeCapacity(0) - 1) {}
                    _nextFreeEntryIndex = -1
                    ' The trie is detached under the lock and cleared afterwards, so clearing
                    ' views does not happen while _rows is held.
                    detailViews = _detailViews
                    _detailViews = Nothing
                End SyncLock

                If detailViews IsNot Nothing Then
                    ' Each child of the root is one row's node, as created by GetDetailViews.
                    For Each rowTrieIndex As Integer In detailViews.GetChildren(-1)
                        Dim views As New ModelRowBase.DetailViewCollection(detailViews, rowTrieIndex)
                        views.Clear()
                        views = Nothing
                    Next
                End If
            End If
        End Sub

#End Region

#Region " Storage "

        ''' <summary>
        ''' Hands out a slot for a new row: the head of the free chain when there is one, otherwise
        ''' index _count, which is the first unused slot only while every slot below it is occupied.
        ''' Throws when the row collection is sealed.
        ''' </summary>
        Private Function CreateContainerRowIndex(ByVal row As ModelRowBase) As Integer
            SyncLock _rows
                If Not _rows.IsSealed Then
                    Dim entryIndex As Integer

                    If _nextFreeEntryIndex = -1 Then
                        entryIndex = _count
                    Else
                        entryIndex = _nextFreeEntryIndex
                        ' The reused slot holds the next free index, which becomes the new head; a
                        ' chain of 3 then 7 hands out 3 and leaves 7 as the head.
                        _nextFreeEntryIndex = CInt(_entries(_nextFreeEntryIndex))
                    End If

                    ' A slot is handed out at most one past the end, so equality is the only
                    ' growth case; IncrementCapacity picks the new length and the existing slots
                    ' are copied over.
                    If entryIndex = _entries.Length Then
                        Dim newEntries(StorageManager.IncrementCapacity(entryIndex) - 1) As Object
                        Array.Copy(_entries, newEntries, entryIndex)
                        _entries = newEntries
                    End If

                    ' Detached rows are held weakly so the container alone does not keep them
                    ' alive; OnPreviewRowStateChanged and PreserveRow later replace the entry with
                    ' a strong reference.
                    If row.State = DataRowState.Detached Then
                        _entries(entryIndex) = New WeakReference(row)
                    Else
                        _entries(entryIndex) = row
                    End If

                    _count += 1
                    Return entryIndex
                End If

                Throw New InvalidOperationException("Unable to create new ContainerRowIndex in sealed state.")
            End SyncLock
        End Function

        ''' <summary>
        ''' Only shrinks: when the normalized capacity for minCapacity is below the current length,
        ''' the first minCapacity slots are copied into a smaller array, otherwise the array is left
        ''' as is. No row may live at or above minCapacity.
        ''' </summary>
        Private Sub Free(ByVal minCapacity As Integer)
            Dim capacity As Integer = StorageManager.NormalizeCapacity(minCapacity)

            If capacity < _entries.Length Then
                Dim newEntries(capacity - 1) As Object
                Array.Copy(_entries, newEntries, minCapacity)
                _entries = newEntries
            End If
        End Sub

        ''' <summary>
        ''' Counts the free chain by following the Integer links from the head; callers hold the
        ''' _rows lock so the chain cannot change meanwhile.
        ''' </summary>
        Private Function GetFreeEntries() As Integer
            Dim freeEntries As Integer = 0
            Dim entryIndex As Integer = _nextFreeEntryIndex

            Do While entryIndex <> -1
                freeEntries += 1
                entryIndex = CInt(_entries(entryIndex))
            Loop

            Return freeEntries
        End Function

        ''' <summary>
        ''' Overridable; the base size is the number of occupied slots, not the array length.
        ''' </summary>
        Public Overridable Function GetStorageSize() As Integer
            Return _count
        End Function

        ''' <summary>
        ''' Returns Nothing for an index outside the array, a free slot, a trimmed slot or a
        ''' detached row that has been collected.
        ''' </summary>
        Public Function GetRow(ByVal containerRowIndex As Integer) As ModelRowBase
            SyncLock _rows
                If containerRowIndex >= 0 AndAlso containerRowIndex < _entries.Length Then
                    Dim entry As Object = _entries(containerRowIndex)

                    If TypeOf entry Is WeakReference Then
                        entry = DirectCast(entry, WeakReference).Target
                        ' A collected target turns the slot into a free slot on the spot: it is
                        ' pushed onto the free chain and _count drops, the same bookkeeping
                        ' RemoveRowCore does.
                        If entry Is Nothing Then
                            _entries(containerRowIndex) = _nextFreeEntryIndex
                            _nextFreeEntryIndex = containerRowIndex
                            _count -= 1
                        End If
                    ElseIf TypeOf entry Is Integer Then
                        Return Nothing
                    End If

                    ' Reached with a row, or with Nothing from a collected target or a trimmed
                    ' slot, all of which DirectCast passes through.
                    Return DirectCast(entry, ModelRowBase)
                End If

                Return Nothing
            End SyncLock
        End Function

        ''' <summary>
        ''' Pins a row by storing it strongly in its slot, replacing a WeakReference if the row was
        ''' detached; a row with index -1 has no slot and is ignored.
        ''' </summary>
        Protected Sub PreserveRow(ByVal row As ModelRowBase)
            Dim containerRowIndex As Integer = row._containerRowIndex

            If containerRowIndex <> -1 Then
                SyncLock _rows
                    _entries(containerRowIndex) = row
                End SyncLock
            End If
        End Sub

        ''' <summary>
        ''' Compacts the tail of the slot array: trailing WeakReference entries are dropped whether
        ''' or not their target is alive, free slots in the tail are cut off the free chain, and the
        ''' array is shrunk to just past the highest remaining row.
        ''' </summary>
        Protected Sub Purge()
            SyncLock _rows
                Dim freeEntries As Integer = GetFreeEntries()
                Dim count As Integer = _count
                Dim entryIndex As Integer

                If freeEntries <> 0 Then
                    ' -2 means no free slot has been passed yet, -1 means at least one has and the
                    ' rebuilt chain is still empty, and any other value is the last slot kept in
                    ' the rebuilt chain.
                    Dim lastFreeEntryIndex As Integer = -2

                    ' Occupied plus free slots span indices 0 to count + freeEntries - 1, so the
                    ' scan starts at the highest used slot and walks down to count.
                    For entryIndex = count + freeEntries - 1 To count Step -1
                        If TypeOf _entries(entryIndex) Is ModelRowBase Then
                            ' A row at the very top means there is no tail to trim.
                            If lastFreeEntryIndex <> -1 Then Exit For

                            ' Rebuilds the chain from only the free indices below the first row
                            ' found, in their old order. Example: rows at 0 and 2, free slots 1, 3
                            ' and 4; the scan passes 4 and 3, stops at 2, keeps only 1 as the
                            ' chain, and Free(3) trims the array.
                            Dim freeEntryIndex As Integer = _nextFreeEntryIndex
                            Do While freeEntryIndex <> -1
                                If freeEntryIndex < entryIndex Then
                                    If lastFreeEntryIndex = -1 Then
                                        _nextFreeEntryIndex = freeEntryIndex
                                    Else
                                        ' The previous kept slot's link is overwritten only after
                                        ' its old link has already led the walk to this slot, so
                                        ' the walk still follows the old chain.
                                        _entries(lastFreeEntryIndex) = freeEntryIndex
                                    End If
                                    lastFreeEntryIndex = freeEntryIndex
                                End If
                                freeEntryIndex = CInt(_entries(freeEntryIndex))
                            Loop
                            Exit For
                        End If

                        ' Weak entries in the tail are removed outright and stop counting toward
                        ' _count.
                        If TypeOf _entries(entryIndex) Is WeakReference Then
                            _count -= 1
                            _entries(entryIndex) = Nothing
                        Else
                            ' A free link or an empty slot lies in the tail.
                            lastFreeEntryIndex = -1
                        End If
                    Next

                    ' With no free slot kept below the last row the chain becomes empty; otherwise
                    ' the last kept slot ends the chain with -1, and -2 leaves the chain
                    ' untouched.
                    If lastFreeEntryIndex = -1 Then
                        _nextFreeEntryIndex = -1
                    ElseIf lastFreeEntryIndex <> -2 Then
                        _entries(lastFreeEntryIndex) = -1
                    End If
                Else
                    ' With no free slots, only trailing WeakReference entries are trimmed,
                    ' stopping at the first slot holding anything else; if every slot is weak the
                    ' loop ends with entryIndex at -1 and Free(0) shrinks to minimal capacity.
                    For entryIndex = count - 1 To 0 Step -1
                        If Not TypeOf _entries(entryIndex) Is WeakReference Then Exit For

                        _count -= 1
                        _entries(entryIndex) = Nothing
                    Next
                End If

                ' After Exit For, entryIndex is the slot that stopped the scan, and after a
                ' finished loop it is one step past the last value, so Free keeps slots 0 through
                ' entryIndex.
                Free(entryIndex + 1)
            End SyncLock
        End Sub

#End Region

#Region " GetHandler "

        ''' <summary>
        ''' Returns the combined handler at the node for a row, a column, both, or, with neither,
        ''' the root; Nothing when the node was never created, since unlike AddHandler this never
        ''' creates nodes.
        ''' </summary>
        Protected Function GetHandler(Optional ByVal row As ModelRowBase = Nothing, _
                                      Optional ByVal column As ModelColumn = Nothing) As System.ComponentModel.PropertyChangedEventHandler

            Dim trieIndex As Integer

            SyncLock _propertyChangedManager
                If TryGetPropertyChangedTrieIndex(row, column, trieIndex) Then
                    Return _propertyChangedManager.Value(trieIndex)
                End If
            End SyncLock

            Return Nothing
        End Function

        ''' <summary>
        ''' Same lookup for a row's property-name node.
        ''' </summary>
        Protected Function GetHandler(ByVal propertyName As String, ByVal row As ModelRowBase) As System.ComponentModel.PropertyChangedEventHandler
            Dim trieIndex As Integer

            SyncLock _propertyChangedManager
                If TryGetPropertyChangedTrieIndex(propertyName, row, trieIndex) Then
                    Return _propertyChangedManager.Value(trieIndex)
                End If
            End SyncLock

            Return Nothing
        End Function

#End Region

#Region " Tags "

        ''' <summary>
        ''' The container's own tags live in _columnTags under a node keyed (Nothing, 0), apart from
        ''' the column-name nodes. A stored value of another type, or an exception during lookup,
        ''' leads to the factory result replacing it, and the factory runs while _rows is locked.
        ''' </summary>
        Protected Function GetOrCreateTag(Of TKey, TTag)(ByVal key As TKey, ByVal tagFactory As Func(Of TKey, TTag)) As TTag
            SyncLock _rows
                Dim tagsTrieIndex As Integer
                Dim value As Object = Nothing

                If _columnTags Is Nothing Then _columnTags = New Trie(Of Object, Object)
                tagsTrieIndex = _columnTags.IndexOf(-1, Nothing, 0)

                Try
                    If _columnTags.TryGetValue(tagsTrieIndex, key, value) <> -1 AndAlso TypeOf value Is TTag Then
                        Return CType(value, TTag)
                    End If
                Catch
                End Try

                value = tagFactory.Invoke(key)
                _columnTags.Value(tagsTrieIndex, key) = value
                Return CType(value, TTag)
            End SyncLock
        End Function

        ''' <summary>
        ''' Read-only: never creates the trie or its node, and returns True only when a value of
        ''' type TTag is stored under key.
        ''' </summary>
        Protected Function TryGetTag(Of TTag)(ByVal key As Object, ByRef tag As TTag) As Boolean
            ' Without a row collection there is nothing to lock, so no tag is reported.
            If _rows Is Nothing Then Return False

            SyncLock _rows
                Dim tagsTrieIndex As Integer = If(_columnTags Is Nothing, -1, _columnTags.TryIndexOf(-1, Nothing, 0))

                If tagsTrieIndex <> -1 Then
                    Try
                        Dim value As Object = Nothing
                        If _columnTags.TryGetValue(tagsTrieIndex, key, value) <> -1 AndAlso TypeOf value Is TTag Then
                            tag = CType(value, TTag)
                            Return True
                        End If
                    Catch
                    End Try
                End If
            End SyncLock

            Return False
        End Function

#End Region

#Region " PropertyChangedTrieIndex "

        ''' <summary>
        ''' Resolves the handler node, creating it where needed. Neither argument gives the root
        ''' (-1); a column alone gives its node under the root, cached on the column; a row alone
        ''' gives a node keyed (GetType(Integer), slot index), cached on the row. Both give a child
        ''' of the column node keyed by the row's slot index, which is not cached because it is
        ''' neither the row's nor the column's node.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function GetPropertyChangedTrieIndex(ByVal row As ModelRowBase, ByVal column As ModelColumn) As Integer
            Dim trieIndex As Integer

            If row Is Nothing Then
                If column Is Nothing Then
                    trieIndex = -1
                Else
                    trieIndex = column._containerPropertyChangedIndex
                    If trieIndex = -1 Then
                        trieIndex = _propertyChangedManager.IndexOf(column)
                        column._containerPropertyChangedIndex = trieIndex
                    End If
                End If
            ElseIf column Is Nothing Then
                trieIndex = row._containerPropertyChangedIndex
                If trieIndex = -1 Then
                    trieIndex = _propertyChangedManager.IndexOf(-1, GetType(Integer), row._containerRowIndex)
                    row._containerPropertyChangedIndex = trieIndex
                End If
            Else
                trieIndex = column._containerPropertyChangedIndex
                If trieIndex = -1 Then
                    trieIndex = _propertyChangedManager.IndexOf(column)
                    column._containerPropertyChangedIndex = trieIndex
                End If
                ' The cell node is reached from the column node, which is why
                ' CleanUpPropertyChangedHandlers visits every column to find a row's cell nodes.
                trieIndex = _propertyChangedManager.IndexOf(trieIndex, GetType(Integer), row._containerRowIndex)
            End If

            Return trieIndex
        End Function

        ''' <summary>
        ''' Property-name nodes hang below the row node, whose index is created and cached first.
        ''' propertyName must not be Nothing, which the public callers check.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function GetPropertyChangedTrieIndex(ByVal propertyName As String, ByVal row As ModelRowBase) As Integer
            Dim chars() As Char = propertyName.ToCharArray()
            Dim length As Integer = chars.Length
            Dim charType As Object = GetType(Char)
            Dim trieIndex As Integer = row._containerPropertyChangedIndex

            If trieIndex = -1 Then
                trieIndex = _propertyChangedManager.IndexOf(-1, GetType(Integer), row._containerRowIndex)
                row._containerPropertyChangedIndex = trieIndex
            End If

            ' Characters are packed two per key, the first in the high 16 bits and the second in
            ' the low 16, both lower-cased: "Name" becomes "na" = 0x006E0061 then "me" =
            ' 0x006D0065. GetType(Char) marks these keys apart from the Integer-marked row keys.
            For index As Integer = 0 To length - 2 Step 2
                Dim pair As Integer = (AscW(Char.ToLowerInvariant(chars(index))) << 16) Or (AscW(Char.ToLowerInvariant(chars(index + 1))) And &HFFFF)
                trieIndex = _propertyChangedManager.IndexOf(trieIndex, charType, pair)
            Next

            ' An odd final character becomes a key on its own.
            If (length And 1) = 1 Then
                trieIndex = _propertyChangedManager.IndexOf(trieIndex, charType, AscW(Char.ToLowerInvariant(chars(length - 1))))
            End If

            Return trieIndex
        End Function

        ''' <summary>
        ''' Lookup-only counterpart that relies on the cached indexes: an item whose cached index is
        ''' -1 is reported as having no node. With neither argument the root is always found.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function TryGetPropertyChangedTrieIndex(ByVal row As ModelRowBase, ByVal column As ModelColumn, ByRef trieIndex As Integer) As Boolean
            If row Is Nothing AndAlso column Is Nothing Then
                trieIndex = -1
                Return True
            Else
                If row Is Nothing Then
                    trieIndex = column._containerPropertyChangedIndex
                ElseIf column Is Nothing Then
                    trieIndex = row._containerPropertyChangedIndex
                Else
                    trieIndex = column._containerPropertyChangedIndex
                    If trieIndex <> -1 Then
                        trieIndex = _propertyChangedManager.TryIndexOf(trieIndex, GetType(Integer), row._containerRowIndex)
                    End If
                End If

                Return Not (trieIndex = -1)
            End If
        End Function

        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function TryGetPropertyChangedTrieIndex(ByVal propertyName As String, ByVal row As ModelRowBase, ByRef trieIndex As Integer) As Boolean
            ' Starts from the row's cached node, so a row that never had a row-level or name-level
            ' handler fails at once.
            trieIndex = row._containerPropertyChangedIndex
            If trieIndex <> -1 Then trieIndex = TryGetPropertyChangedTrieIndex(trieIndex, propertyName)

            Return Not (trieIndex = -1)
        End Function

        ''' <summary>
        ''' Walks the same packed-character path as GetPropertyChangedTrieIndex, returning -1 at the
        ''' first missing step.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function TryGetPropertyChangedTrieIndex(ByVal trieIndex As Integer, ByVal propertyName As String) As Integer
            Dim chars() As Char = propertyName.ToCharArray()
            Dim length As Integer = chars.Length
            Dim charType As Object = GetType(Char)

            For index As Integer = 0 To length - 2 Step 2
                Dim pair As Integer = (AscW(Char.ToLowerInvariant(chars(index))) << 16) Or (AscW(Char.ToLowerInvariant(chars(index + 1))) And &HFFFF)
                trieIndex = _propertyChangedManager.TryIndexOf(trieIndex, charType, pair)
                If trieIndex = -1 Then Return -1
            Next

            If (length And 1) = 1 Then
                trieIndex = _propertyChangedManager.TryIndexOf(trieIndex, charType, AscW(Char.ToLowerInvariant(chars(length - 1))))
            End If

            Return trieIndex
        End Function

#End Region

#Region " OnPreviewItemDisposed "

        ''' <summary>
        ''' Reached from a service's Dispose through its container.
        ''' </summary>
        Private Sub OnPreviewItemDisposed(ByVal sender As Object)
            RaiseEvent PreviewItemDisposed(sender, EventArgs.Empty)
        End Sub

#End Region

#Region " OnPreviewRowStateChanged "

        ''' <summary>
        ''' A row that is no longer Detached is pinned, its WeakReference slot being replaced by a
        ''' strong reference before listeners are told; the row must already hold a valid slot
        ''' index.
        ''' </summary>
        Private Sub OnPreviewRowStateChanged(ByVal row As ModelRowBase, ByVal e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState))
            If row.State <> DataRowState.Detached Then
                SyncLock _rows
                    _entries(row._containerRowIndex) = row
                End SyncLock
            End If

            RaiseEvent PreviewRowStateChanged(row, e)
        End Sub

#End Region

#Region " OnPropertyChanged "

        ''' <summary>
        ''' Broadcasts one event to the rows in slots 0 to _count - 1, split by count into ranges:
        ''' under 16 one range, 16 to 31 two halves (21 gives 0-9 and 10-20), 32 and above four
        ''' quarters with the remainder added to the last ranges (35 gives 0-7, 8-16, 17-25 and
        ''' 26-34).
        ''' </summary>
        Protected Sub OnPropertyChanged(Of TProperty)(ByVal e As BroadcastPropertyChangedEventArgs(Of TProperty))
            If _count <> 0 Then
                Dim ranges As New List(Of Tuple(Of Integer, Integer))(4)

                If _count < 32 Then
                    If _count < 16 Then
                        ranges.Add(New Tuple(Of Integer, Integer)(0, _count - 1))
                    Else
                        Dim half As Integer = _count >> 1
                        ranges.Add(New Tuple(Of Integer, Integer)(0, half - 1))
                        ranges.Add(New Tuple(Of Integer, Integer)(half, _count - 1))
                    End If
                Else
                    Dim quarter As Integer = _count >> 2
                    Dim rangeStart As Integer = 0
                    Dim rangeEnd As Integer = quarter
                    ' Mod binds tighter than subtraction, so this is 3 - (_count Mod 4); from
                    ' range number largerFrom on, each following range is one longer, so the last
                    ' (_count Mod 4) ranges get one extra slot.
                    Dim largerFrom As Integer = 3 - _count Mod 4
                    Dim rangeNumber As Integer = 0

                    Do
                        ranges.Add(New Tuple(Of Integer, Integer)(rangeStart, rangeEnd - 1))
                        rangeStart = rangeEnd
                        rangeEnd += quarter
                        If rangeNumber >= largerFrom Then rangeEnd += 1
                        rangeNumber += 1
                    Loop While rangeNumber <= 3
                End If

                Dim executor As New ObroFen.Threading.Parallel(True)
                Dim job As ObroFen.Threading.Parallel.Job(Of Integer).JobAction
                ' Range 0 runs first and hands ranges 1 and up to the executor it receives before
                ' walking its own slots, so the rows are shared among up to four jobs.
                job = Sub(currentParallel As ObroFen.Threading.Parallel, isMainThread As Boolean, rangeIndex As Integer)
                          Dim args As BroadcastPropertyChangedEventArgs(Of TProperty) = e
                          ' Every range except range 0 works on its own copy of the arguments,
                          ' because args.Row is overwritten for each row and a shared instance
                          ' would hand one range's row to another range's handlers.
                          If rangeIndex <> 0 Then
                              args = New BroadcastPropertyChangedEventArgs(Of TProperty)(e)
                          Else
                              For index As Integer = 1 To ranges.Count - 1
                                  currentParallel.ExecuteParallel(Of Integer)(job, index, False)
                              Next
                          End If

                          Dim range As Tuple(Of Integer, Integer) = ranges(rangeIndex)
                          ' Any exception ends the walk of this range only; ranges already handed
                          ' out go on.
                          Try
                              Dim row As ModelRowBase
                              Dim entry As Object

                              For entryIndex As Integer = range.Item1 To range.Item2
                                  entry = _entries(entryIndex)

                                  ' Free-chain links, trimmed slots and collected detached rows
                                  ' are skipped.
                                  If TypeOf entry Is ModelRowBase Then
                                      row = DirectCast(entry, ModelRowBase)
                                  ElseIf TypeOf entry Is WeakReference Then
                                      row = DirectCast(DirectCast(entry, WeakReference).Target, ModelRowBase)
                                      If row Is Nothing Then Continue For
                                  Else
                                      Continue For
                                  End If

                                  args.Row = row
                                  OnPropertyChanged(row, DirectCast(args, Data.ComponentModel.PropertyChangedEventArgs))
                              Next
                          Catch
                          End Try
                          range = Nothing
                      End Sub
                executor.ExecuteParallel(Of Integer)(job, 0, False)
            End If
        End Sub

        ''' <summary>
        ''' Dispatch order for a cell change: the cell node, then the row's node for the column's
        ''' name, then, for a row that still holds a slot, column-wide handlers (only in the
        ''' Unchanged, Added or Modified states), row-wide handlers and finally container-wide
        ''' handlers at the root. Each lookup holds the handler lock only briefly.
        ''' </summary>
        Protected Sub OnPropertyChanged(ByVal row As ModelRowBase, ByVal e As Data.ComponentModel.PropertyChangedEventArgs)
            Dim trieIndex As Integer
            Dim column As ModelColumn = e.Column

            If row IsNot Nothing AndAlso column IsNot Nothing Then
                Dim found As Boolean

                SyncLock _propertyChangedManager
                    found = TryGetPropertyChangedTrieIndex(row, column, trieIndex)
                End SyncLock
                If found Then OnPropertyChangedCore(trieIndex, row, e)

                SyncLock _propertyChangedManager
                    found = TryGetPropertyChangedTrieIndex(column.Name, row, trieIndex)
                End SyncLock
                If found Then OnPropertyChangedCore(trieIndex, row, e)

                ' A negative index means the row was removed (high bit set) or never got a slot,
                ' so only cell-level and name-level handlers hear about it.
                If row._containerRowIndex >= 0 Then
                    Select Case row.State
                        Case DataRowState.Unchanged, DataRowState.Added, DataRowState.Modified
                            SyncLock _propertyChangedManager
                                found = TryGetPropertyChangedTrieIndex(Nothing, column, trieIndex)
                            End SyncLock
                            If found Then OnPropertyChangedCore(trieIndex, row, e)
                    End Select

                    SyncLock _propertyChangedManager
                        found = TryGetPropertyChangedTrieIndex(row, Nothing, trieIndex)
                    End SyncLock
                    If found Then OnPropertyChangedCore(trieIndex, row, e)

                    OnPropertyChangedCore(-1, row, e)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Same order for a change reported only by name: the row's name node, then, for a row
        ''' holding a slot, row-wide and container-wide handlers; column-level handlers are not
        ''' consulted because there is no column.
        ''' </summary>
        Protected Sub OnPropertyChanged(ByVal row As ModelRowBase, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Dim propertyName As String = e.PropertyName
            Dim trieIndex As Integer

            If row IsNot Nothing AndAlso Not String.IsNullOrEmpty(propertyName) Then
                Dim found As Boolean

                SyncLock _propertyChangedManager
                    found = TryGetPropertyChangedTrieIndex(propertyName, row, trieIndex)
                End SyncLock
                If found Then OnPropertyChangedCore(trieIndex, row, e)

                If row._containerRowIndex >= 0 Then
                    SyncLock _propertyChangedManager
                        found = TryGetPropertyChangedTrieIndex(row, Nothing, trieIndex)
                    End SyncLock
                    If found Then OnPropertyChangedCore(trieIndex, row, e)

                    OnPropertyChangedCore(-1, row, e)
                End If
            End If
        End Sub

        ''' <summary>
        ''' The invocation list is copied under the lock and handlers are called after releasing it,
        ''' so changes made to the handlers during dispatch apply from the next notification. Each
        ''' handler is called on its own, and an exception from one does not stop the rest.
        ''' </summary>
        Private Sub OnPropertyChangedCore(ByVal trieIndex As Integer, ByVal row As ModelRowBase, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Dim handlers() As [Delegate]

            SyncLock _propertyChangedManager
                handlers = _propertyChangedManager.Value(trieIndex)?.GetInvocationList()
            End SyncLock

            If handlers IsNot Nothing Then
                For index As Integer = 0 To handlers.Length - 1
                    Try
                        Call DirectCast(handlers(index), System.ComponentModel.PropertyChangedEventHandler).Invoke(row, e)
                    Catch
                    End Try
                Next
            End If
        End Sub

#End Region

#Region " RemoveHandler "

        ''' <summary>
        ''' A given row or column must belong to this container. When the node found is the row node
        ''' or the column node itself and that node has been removed, the matching cache is reset to
        ''' -1. A row-in-column node never
        ''' equals either cache, so both caches stay.
        ''' </summary>
        Public Sub [RemoveHandler](ByVal handler As System.ComponentModel.PropertyChangedEventHandler, _
                                   Optional ByVal row As ModelRowBase = Nothing, _
                                   Optional ByVal column As ModelColumn = Nothing)

            Dim trieIndex As Integer

            If handler IsNot Nothing Then
                If row IsNot Nothing AndAlso row.Container IsNot Me Then
                    Throw New ArgumentException("Given row does not belong to container.")
                End If
                If column IsNot Nothing AndAlso column.Container IsNot Me Then
                    Throw New ArgumentException("Given column does not belong to container.")
                End If

                SyncLock _propertyChangedManager
                    ' The lookup uses only cached indexes, so a handler for a node that was never
                    ' created is ignored.
                    If TryGetPropertyChangedTrieIndex(row, column, trieIndex) Then
                        RemoveHandlerCore(handler, trieIndex)

                        If row IsNot Nothing AndAlso row._containerPropertyChangedIndex = trieIndex AndAlso _
                            _propertyChangedManager.TryIndexOf(-1, GetType(Integer), row._containerRowIndex) = -1 Then
                            row._containerPropertyChangedIndex = -1
                        End If
                        If column IsNot Nothing AndAlso column._containerPropertyChangedIndex = trieIndex AndAlso _
                            _propertyChangedManager.TryIndexOf(column) = -1 Then
                            column._containerPropertyChangedIndex = -1
                        End If
                    End If
                End SyncLock
            End If
        End Sub

        ''' <summary>
        ''' Name-level removal; a row or name that never had such a handler is ignored.
        ''' </summary>
        Public Sub [RemoveHandler](ByVal handler As System.ComponentModel.PropertyChangedEventHandler, _
                                   ByVal propertyName As String, _
                                   ByVal row As ModelRowBase)

            Dim trieIndex As Integer

            If handler IsNot Nothing Then
                If row Is Nothing Then Throw New ArgumentNullException("row")
                If String.IsNullOrEmpty(propertyName) Then Throw New ArgumentNullException("propertyName")
                If row.Container IsNot Me Then
                    Throw New ArgumentException("Given row does not belong to container.")
                End If

                SyncLock _propertyChangedManager
                    If TryGetPropertyChangedTrieIndex(propertyName, row, trieIndex) Then
                        RemoveHandlerCore(handler, trieIndex)

                        If row IsNot Nothing AndAlso row._containerPropertyChangedIndex = trieIndex Then
                            row._containerPropertyChangedIndex = -1
                        End If
                    End If
                End SyncLock
            End If
        End Sub

        ''' <summary>
        ''' Delegate.Remove drops the last occurrence of handler. A node left without handlers and
        ''' without child nodes is deleted, while a node that still has children, such as cell or
        ''' name nodes, is kept so they stay reachable.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub RemoveHandlerCore(ByVal handler As System.ComponentModel.PropertyChangedEventHandler, ByVal trieIndex As Integer)
            Dim existingHandler As System.ComponentModel.PropertyChangedEventHandler = _propertyChangedManager.Value(trieIndex)

            If existingHandler IsNot Nothing Then
                existingHandler = DirectCast([Delegate].Remove(existingHandler, handler), System.ComponentModel.PropertyChangedEventHandler)

                If existingHandler IsNot Nothing Then
                    Dim invocationList() As [Delegate] = existingHandler.GetInvocationList()
                    ' An empty invocation list is turned into Nothing so the node counts as having
                    ' no handler.
                    If invocationList Is Nothing OrElse invocationList.Length = 0 Then existingHandler = Nothing
                End If

                _propertyChangedManager.Value(trieIndex) = existingHandler
            End If

            If existingHandler Is Nothing AndAlso Not _propertyChangedManager.HasChildren(trieIndex) Then
                _propertyChangedManager.RemoveAt(trieIndex)
            End If
        End Sub

#End Region

#Region " RemoveRow "

        ''' <summary>
        ''' Removes and disposes the row; returns False and does nothing when the rows are sealed or
        ''' the row belongs to another container.
        ''' </summary>
        Public Function RemoveRow(ByVal row As ModelRowBase) As Boolean
            Return RemoveRowCore(row, True)
        End Function

        ''' <summary>
        ''' Order matters: the row's document-property collection is detached while its extended
        ''' properties are still reachable, then the row leaves the collection and its slot, its
        ''' detail views are cleared outside the slot lock, and only then is it disposed if
        ''' requested.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function RemoveRowCore(ByVal row As ModelRowBase, ByVal disposeRow As Boolean) As Boolean
            If Not _rows.IsSealed AndAlso row.Container Is Me Then
                Dim containerRowIndex As Integer
                Dim detailViews As DetailViewTrie = _detailViews
                ' The row's property collection is detached while its extended properties still exist.
                Dim udp = CType(row.ExtendedProperties(ModelRowBase.UniversalDocumentPropertyCollection.ExtendedPropertiesIdentifier), ModelRowBase.UniversalDocumentPropertyCollection)
                If udp IsNot Nothing Then udp.Detach()

                _rows.Remove(row)
                SyncLock _rows
                    containerRowIndex = RemoveRowCore(row)
                End SyncLock

                If detailViews IsNot Nothing Then
                    Dim rowTrieIndex As Integer

                    SyncLock _rows
                        ' Detail views are keyed by slot index, so this uses the index returned by
                        ' RemoveRowCore, which for an already removed row is the masked index.
                        rowTrieIndex = detailViews.TryIndexOf(-1, Nothing, containerRowIndex)
                    End SyncLock

                    If rowTrieIndex <> -1 Then
                        Dim views As New ModelRowBase.DetailViewCollection(detailViews, rowTrieIndex)
                        views.Clear()
                        views = Nothing
                    End If
                End If

                If disposeRow Then row.Dispose()

                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Frees the row's slot and returns its index; callers hold the _rows lock. A row already
        ''' marked has a negative index and is returned with the high bit cleared: slot 5 marked is
        ''' 5 Or Integer.MinValue = -2147483643, and And Integer.MaxValue gives 5 back; a row with
        ''' no slot (-1) yields Integer.MaxValue.
        ''' </summary>
        Protected Overridable Function RemoveRowCore(ByVal row As ModelRowBase) As Integer
            If row._containerRowIndex < 0 Then
                Return row._containerRowIndex And Integer.MaxValue
            Else
                Dim containerRowIndex As Integer = row._containerRowIndex
                ' Both extended-property nodes are only probed, never created, and removed when
                ' present.
                Dim trieIndex As Integer = row.GetLogicalRemovedTrieIndex(False)

                If trieIndex <> -1 Then _extendedPropertiesStorage.RemoveAt(trieIndex)

                trieIndex = row.GetPropertiesTrieIndex(False)
                If trieIndex <> -1 Then _extendedPropertiesStorage.RemoveAt(trieIndex)

                ' Marking keeps the index recoverable for the detail-view cleanup while making a
                ' second removal a no-op.
                row._containerRowIndex = row._containerRowIndex Or Integer.MinValue
                ' The freed slot is pushed onto the free chain by storing the old head in it.
                _entries(containerRowIndex) = _nextFreeEntryIndex
                _nextFreeEntryIndex = containerRowIndex
                _count -= 1

                Return containerRowIndex
            End If
        End Function

#End Region

#End Region

        ''' <summary>
        ''' Holds detail views per row, with keys compared by ordinal case-insensitive string
        ''' comparison; the owning container is recorded on construction.
        ''' </summary>
        Public Class DetailViewTrie
            Inherits Trie(Of String, ModelView)

            Public Sub New(ByVal container As ModelRowContainerBase)
                MyBase.New(System.StringComparer.OrdinalIgnoreCase)
                Me.Container = container
            End Sub

        End Class

        Partial Public MustInherit Class ModelRowContainerBaseService
            Implements ObroFen.Interfaces.IDisposable
            Implements IExtendedPropertiesContainer

#Region " Fields "

            ''' <summary>
            ''' The owning container; it is Nothing for a service built with the parameterless
            ''' constructor, and then most tag, handler and notification calls do nothing or report
            ''' failure.
            ''' </summary>
            Protected Friend _container As ModelRowContainer
            ''' <summary>
            ''' Cached handler-trie node of this row or column, -1 when none is known; set by the
            ''' container's handler methods and reset by RemoveHandler and
            ''' CleanUpPropertyChangedHandlers.
            ''' </summary>
            Friend _containerPropertyChangedIndex As Integer = -1

#End Region

#Region " Constructors "

            Friend Sub New()
            End Sub

            Friend Sub New(ByVal container As ModelRowContainer)
                MyBase.New
                _container = container
            End Sub

#End Region

#Region " Events "

            Public Event Disposed As EventHandler Implements ObroFen.Interfaces.IDisposable.Disposed

#End Region

#Region " Methods "

#Region " IsDisposed "

            Protected Friend _isDisposed As Boolean = False
            Friend _isDisposing As Boolean = False

            Public ReadOnly Property IsDisposed() As Boolean Implements ObroFen.Interfaces.IDisposable.IsDisposed
                Get
                    Return _isDisposed
                End Get
            End Property

#End Region

#Region " IDisposable Members "

            ''' <summary>
            ''' Marks the item disposed and raises Disposed only when called with disposing set.
            ''' </summary>
            Protected Overridable Sub Dispose(ByVal disposing As Boolean)
                _isDisposed = True

                If disposing Then
                    RaiseEvent Disposed(Me, EventArgs.Empty)
                End If
            End Sub

            ''' <summary>
            ''' The container's PreviewItemDisposed fires before any flag changes, so listeners
            ''' still see the item as not disposed; _isDisposing is set before Dispose(True) runs.
            ''' </summary>
            Public Sub Dispose() Implements System.IDisposable.Dispose
                If _container IsNot Nothing Then _container.OnPreviewItemDisposed(Me)
                _isDisposing = True
                Dispose(True)
                GC.SuppressFinalize(Me)
            End Sub

#End Region

#Region " GetInheritedPropertiesContainer "

            Protected Overridable Function GetInheritedPropertiesContainer() As IExtendedPropertiesContainer _
                Implements IExtendedPropertiesContainer.GetInheritedPropertiesContainer

                Return Nothing
            End Function

#End Region

#Region " PropertiesContainer "

            ''' <summary>
            ''' Rows and columns use their container's shared store; without a container the
            ''' function returns Nothing.
            ''' </summary>
            Protected Overridable Function GetPropertiesStorage() As Trie(Of Object, Object) _
                Implements IExtendedPropertiesContainer.GetPropertiesStorage

                If _container IsNot Nothing Then
                    GetPropertiesStorage = _container._extendedPropertiesStorage
                End If
            End Function

#End Region

#Region " GetOrCreateTag "

            ''' <summary>
            ''' Copies typed keys into an Object array so they can serve as one trie key; Nothing
            ''' stays Nothing and an empty array gives an empty array.
            ''' </summary>
            Private Shared Function CreateTagsKeys(Of TKey)(ByVal keys() As TKey) As Object()
                If keys Is Nothing Then Return Nothing

                Dim keysLength As Integer = keys.Length
                CreateTagsKeys = New Object(keysLength - 1) {}
                If keysLength <> 0 Then Array.Copy(keys, CreateTagsKeys, keysLength)
            End Function

            ''' <summary>
            ''' A row's tags sit under a node keyed by its slot index in _rowTags, a column's under
            ''' its name in _columnTags, and both the tries and the nodes are created on demand. Any
            ''' other service gets a fresh factory result that is not stored. A stored value of
            ''' another type, or a failing lookup, is replaced by the factory result; without a
            ''' container the result is the default of TTag.
            ''' </summary>
            Protected Function GetOrCreateTag(Of TKey, TTag)(ByVal key As TKey, _
                                                             ByVal tagFactory As Func(Of TKey, TTag)) As TTag

                Dim rows As ModelRowCollection = If(_Container Is Nothing, Nothing, _Container._rows)
                If rows IsNot Nothing Then
                    SyncLock rows
                        Dim tags As Trie(Of Object, Object)
                        Dim tagsTrieIndex As Integer
                        Dim value As Object = Nothing

                        If TypeOf Me Is ModelRowBase Then
                            Dim row As ModelRowBase = DirectCast(Me, ModelRowBase)
                            tags = GetOrCreateTags(_container._rowTags)
                            tagsTrieIndex = tags.IndexOf(-1, GetType(Integer), row._containerRowIndex)
                        ElseIf TypeOf Me Is ModelColumn Then
                            Dim column As ModelColumn = DirectCast(Me, ModelColumn)
                            tags = GetOrCreateTags(_container._columnTags)
                            tagsTrieIndex = tags.IndexOf(-1, column.Name)
                        Else
                            Return tagFactory.Invoke(key)
                        End If

                        Try
                            If tags.TryGetValue(tagsTrieIndex, key, value) <> -1 AndAlso TypeOf value Is TTag Then
                                Return CType(value, TTag)
                            End If
                        Catch
                        End Try

                        value = tagFactory.Invoke(key)
                        tags.Value(tagsTrieIndex, key) = value
                        Return CType(value, TTag)
                    End SyncLock
                End If
            End Function

            Protected Shared Function GetOrCreateTag(Of TKey, TTag) _
                (ByVal service As ModelRowContainerBaseService, ByVal key As TKey, ByVal tagFactory As Func(Of TKey, TTag)) As TTag

                Return service.GetOrCreateTag(Of TKey, TTag)(key, tagFactory)
            End Function

            Protected Shared Function GetOrCreateTag(Of TKey, TTag) _
                (ByVal container As ModelRowContainerBase, ByVal key As TKey, ByVal tagFactory As Func(Of TKey, TTag)) As TTag

                Return container.GetOrCreateTag(Of TKey, TTag)(key, tagFactory)
            End Function

            ''' <summary>
            ''' Multi-key form: the keys are stored as one Object array key, while the factory
            ''' receives the original typed keys.
            ''' </summary>
            Protected Function GetOrCreateTag(Of TKey, TTag) _
                (ByVal tagFactory As Func(Of TKey(), TTag), ByVal ParamArray keys() As TKey) As TTag

                Dim rows As ModelRowCollection = If(_Container Is Nothing, Nothing, _Container._rows)
                If rows IsNot Nothing Then
                    SyncLock rows
                        Dim keyObjects() As Object = CreateTagsKeys(Of TKey)(keys)
                        Dim tags As Trie(Of Object, Object)
                        Dim tagsTrieIndex As Integer
                        Dim value As Object = Nothing

                        If TypeOf Me Is ModelRowBase Then
                            Dim row As ModelRowBase = DirectCast(Me, ModelRowBase)
                            tags = GetOrCreateTags(_container._rowTags)
                            tagsTrieIndex = tags.IndexOf(-1, GetType(Integer), row._containerRowIndex)
                        ElseIf TypeOf Me Is ModelColumn Then
                            Dim column As ModelColumn = DirectCast(Me, ModelColumn)
                            tags = GetOrCreateTags(_container._columnTags)
                            tagsTrieIndex = tags.IndexOf(-1, column.Name)
                        Else
                            Return tagFactory.Invoke(keys)
                        End If

                        Try
                            If tags.TryGetValue(tagsTrieIndex, keyObjects, value) <> -1 AndAlso TypeOf value Is TTag Then
                                Return CType(value, TTag)
                            End If
                        Catch
                        End Try

                        value = tagFactory.Invoke(keys)
                        tags.Value(tagsTrieIndex, keyObjects) = value
                        Return CType(value, TTag)
                    End SyncLock
                End If
            End Function

            Protected Shared Function GetOrCreateTag(Of TKey, TTag) _
                (ByVal service As ModelRowContainerBaseService, ByVal tagFactory As Func(Of TKey(), TTag), ByVal ParamArray keys() As TKey) As TTag

                Return service.GetOrCreateTag(Of TKey, TTag)(tagFactory, keys)
            End Function

            ''' <summary>
            ''' ByRef writes a newly created trie back into the container's field, so the first
            ''' caller creates it for all later callers.
            ''' </summary>
            Private Function GetOrCreateTags(ByRef tags As Trie(Of Object, Object)) As Trie(Of Object, Object)
                If tags Is Nothing Then tags = New Trie(Of Object, Object)

                Return tags
            End Function

#End Region

#Region " RemoveTag "

            ''' <summary>
            ''' Removes one key; an emptied node is deleted and, once the whole trie is empty, the
            ''' container's field is set to Nothing through the ByRef parameter. Items that are
            ''' neither rows nor columns, or that have no tags trie yet, are ignored.
            ''' </summary>
            Protected Sub RemoveTag(ByVal key As Object)
                Dim rows As ModelRowCollection = If(_Container Is Nothing, Nothing, _Container._rows)
                If rows IsNot Nothing Then
                    SyncLock rows
                        If TypeOf Me Is ModelRowBase AndAlso _Container._rowTags IsNot Nothing Then
                            Dim row As ModelRowBase = DirectCast(Me, ModelRowBase)
                            RemoveTagCore(_Container._rowTags, _Container._rowTags.TryIndexOf(-1, GetType(Integer), row._containerRowIndex), key)
                        ElseIf TypeOf Me Is ModelColumn AndAlso _Container._columnTags IsNot Nothing Then
                            Dim column As ModelColumn = DirectCast(Me, ModelColumn)
                            RemoveTagCore(_Container._columnTags, _Container._columnTags.TryIndexOf(-1, column.Name), key)
                        End If
                    End SyncLock
                End If
            End Sub

            Protected Shared Sub RemoveTag(ByVal service As ModelRowContainerBaseService, ByVal key As Object)
                service.RemoveTag(key)
            End Sub

            Protected Sub RemoveTag(ByVal ParamArray keys() As Object)
                Dim rows As ModelRowCollection = If(_Container Is Nothing, Nothing, _Container._rows)
                If rows IsNot Nothing Then
                    SyncLock rows
                        If TypeOf Me Is ModelRowBase AndAlso _Container._rowTags IsNot Nothing Then
                            Dim row As ModelRowBase = DirectCast(Me, ModelRowBase)
                            RemoveTagCore(_Container._rowTags, _Container._rowTags.TryIndexOf(-1, GetType(Integer), row._containerRowIndex), keys)
                        ElseIf TypeOf Me Is ModelColumn AndAlso _Container._columnTags IsNot Nothing Then
                            Dim column As ModelColumn = DirectCast(Me, ModelColumn)
                            RemoveTagCore(_Container._columnTags, _Container._columnTags.TryIndexOf(-1, column.Name), keys)
                        End If
                    End SyncLock
                End If
            End Sub

            Protected Shared Sub RemoveTag(ByVal service As ModelRowContainerBaseService, ByVal ParamArray keys() As Object)
                service.RemoveTag(keys)
            End Sub

            ''' <summary>
            ''' -1 means the item has no tag node, so there is nothing to remove.
            ''' </summary>
            Private Sub RemoveTagCore(ByRef tags As Trie(Of Object, Object), ByVal parentTrieIndex As Integer, ByVal key As Object)
                If parentTrieIndex = -1 Then Exit Sub

                tags.Remove(parentTrieIndex, key)
                If Not tags.HasChildren(parentTrieIndex) Then
                    tags.RemoveAt(parentTrieIndex)

                    If Not tags.HasChildren(-1) Then tags = Nothing
                End If
            End Sub

            ''' <summary>
            ''' Treats the keys as a path below the item's node: all but the last key are followed
            ''' to reach the node holding the last key, which is removed, and empty nodes are then
            ''' pruned upward. With keys a, b, c the walk visits the item node, then a, then b,
            ''' removes c there, and deletes b, a and the item node in turn while each has no
            ''' children left.
            ''' </summary>
            Private Sub RemoveTagCore(ByRef tags As Trie(Of Object, Object), ByVal parentTrieIndex As Integer, ByVal keys() As Object)
                Dim keysLength As Integer = If(keys Is Nothing, 0, keys.Length)
                If parentTrieIndex = -1 OrElse keysLength = 0 Then Exit Sub

                Dim fromIndex As Integer = keysLength - 1
                Dim trieIndexes(fromIndex) As Integer
                Dim currentTrieIndex As Integer = 0

                trieIndexes(0) = parentTrieIndex
                ' trieIndexes records each node reached; an early exit leaves currentTrieIndex at
                ' the deepest node found, and pruning still starts from there.
                Do Until currentTrieIndex >= fromIndex
                    Dim nextTrieIndex As Integer = tags.TryIndexOf(trieIndexes(currentTrieIndex), keys(currentTrieIndex))
                    If nextTrieIndex = -1 Then Exit Do

                    currentTrieIndex += 1
                    trieIndexes(currentTrieIndex) = nextTrieIndex
                Loop

                ' The last key is removed only when the whole path exists.
                If currentTrieIndex = fromIndex Then tags.Remove(trieIndexes(fromIndex), keys(fromIndex))

                Do While currentTrieIndex >= 0
                    ' Pruning stops at the first node that still has children, leaving it and the
                    ' nodes above it in place.
                    If tags.HasChildren(trieIndexes(currentTrieIndex)) Then Exit Sub

                    tags.RemoveAt(trieIndexes(currentTrieIndex))
                    currentTrieIndex -= 1
                Loop

                If Not tags.HasChildren(-1) Then tags = Nothing
            End Sub

#End Region

#Region " SetTag "

            ''' <summary>
            ''' Overwrites any previous tag, creating the trie and the row or column node when
            ''' missing; items other than rows and columns, and items without a container, are
            ''' ignored.
            ''' </summary>
            Protected Sub SetTag(ByVal key As Object, ByVal tag As Object)

                Dim rows As ModelRowCollection = If(_Container Is Nothing, Nothing, _Container._rows)
                If rows IsNot Nothing Then
                    SyncLock rows
                        If TypeOf Me Is ModelRowBase Then
                            Dim row As ModelRowBase = DirectCast(Me, ModelRowBase)
                            Dim tags As Trie(Of Object, Object) = GetOrCreateTags(_container._rowTags)
                            tags.Value(tags.IndexOf(-1, GetType(Integer), row._containerRowIndex), key) = tag
                        ElseIf TypeOf Me Is ModelColumn Then
                            Dim column As ModelColumn = DirectCast(Me, ModelColumn)
                            Dim tags As Trie(Of Object, Object) = GetOrCreateTags(_container._columnTags)
                            tags.Value(tags.IndexOf(-1, column.Name), key) = tag
                        End If
                    End SyncLock
                End If
            End Sub

            Protected Shared Sub SetTag(ByVal service As ModelRowContainerBaseService, ByVal key As Object, ByVal tag As Object)
                service.SetTag(key, tag)
            End Sub

            ''' <summary>
            ''' Stores under the keys array as passed, without copying it through CreateTagsKeys.
            ''' </summary>
            Protected Sub SetTag(ByVal tag As Object, ByVal ParamArray keys() As Object)
                Dim rows As ModelRowCollection = If(_Container Is Nothing, Nothing, _Container._rows)
                If rows IsNot Nothing Then
                    SyncLock rows
                        If TypeOf Me Is ModelRowBase Then
                            Dim row As ModelRowBase = DirectCast(Me, ModelRowBase)
                            Dim tags As Trie(Of Object, Object) = GetOrCreateTags(_container._rowTags)
                            tags.Value(tags.IndexOf(-1, GetType(Integer), row._containerRowIndex), keys) = tag
                        ElseIf TypeOf Me Is ModelColumn Then
                            Dim column As ModelColumn = DirectCast(Me, ModelColumn)
                            Dim tags As Trie(Of Object, Object) = GetOrCreateTags(_container._columnTags)
                            tags.Value(tags.IndexOf(-1, column.Name), keys) = tag
                        End If
                    End SyncLock
                End If
            End Sub

            Protected Shared Sub SetTag(ByVal service As ModelRowContainerBaseService, ByVal tag As Object, ByVal ParamArray keys() As Object)
                service.SetTag(tag, keys)
            End Sub

#End Region

#Region " TryGetOrCreateTag "

            ''' <summary>
            ''' Unlike GetOrCreateTag, a stored value of another type makes CType fail and the call
            ''' returns False instead of replacing it, and items other than rows and columns return
            ''' False without running the factory. When nothing is stored, the factory result is
            ''' stored and True is returned.
            ''' </summary>
            Protected Function TryGetOrCreateTag(Of TKey, TTag) _
                (ByVal key As TKey, _
                 ByVal tagFactory As Func(Of TKey, TTag), _
                 ByRef tag As TTag) As Boolean

                Dim rows As ModelRowCollection = If(_Container Is Nothing, Nothing, _Container._rows)
                If rows Is Nothing Then Return False

                SyncLock rows
                    Dim tags As Trie(Of Object, Object)
                    Dim tagsTrieIndex As Integer

                    If TypeOf Me Is ModelRowBase Then
                        Dim row As ModelRowBase = DirectCast(Me, ModelRowBase)
                        tags = GetOrCreateTags(_container._rowTags)
                        tagsTrieIndex = tags.IndexOf(-1, GetType(Integer), row._containerRowIndex)
                    ElseIf TypeOf Me Is ModelColumn Then
                        Dim column As ModelColumn = DirectCast(Me, ModelColumn)
                        tags = GetOrCreateTags(_container._columnTags)
                        tagsTrieIndex = tags.IndexOf(-1, column.Name)
                    Else
                        Return False
                    End If

                    Dim value As Object = Nothing

                    Try
                        If tags.TryGetValue(tagsTrieIndex, key, value) <> -1 Then
                            tag = CType(value, TTag)
                            Return True
                        End If
                    Catch
                        Return False
                    End Try

                    tag = tagFactory.Invoke(key)
                    tags.Value(tagsTrieIndex, key) = tag
                    Return True
                End SyncLock
            End Function

            Protected Shared Function TryGetOrCreateTag(Of TKey, TTag) _
                (ByVal service As ModelRowContainerBaseService, _
                 ByVal key As TKey, _
                 ByVal tagFactory As Func(Of TKey, TTag), _
                 ByRef tag As TTag) As Boolean

                Return service.TryGetOrCreateTag(Of TKey, TTag)(key, tagFactory, tag)
            End Function

            ''' <summary>
            ''' Multi-key form that looks up by an Object copy of the keys and passes the typed keys
            ''' to the factory.
            ''' </summary>
            Protected Function TryGetOrCreateTag(Of TKey, TTag) _
                (ByVal tagFactory As Func(Of TKey(), TTag), _
                 ByRef tag As TTag, ByVal ParamArray keys() As TKey) As Boolean

                Dim rows As ModelRowCollection = If(_Container Is Nothing, Nothing, _Container._rows)
                If rows Is Nothing Then Return False

                SyncLock rows
                    Dim keyObjects() As Object = CreateTagsKeys(Of TKey)(keys)
                    Dim tags As Trie(Of Object, Object)
                    Dim tagsTrieIndex As Integer

                    If TypeOf Me Is ModelRowBase Then
                        Dim row As ModelRowBase = DirectCast(Me, ModelRowBase)
                        tags = GetOrCreateTags(_container._rowTags)
                        tagsTrieIndex = tags.IndexOf(-1, GetType(Integer), row._containerRowIndex)
                    ElseIf TypeOf Me Is ModelColumn Then
                        Dim column As ModelColumn = DirectCast(Me, ModelColumn)
                        tags = GetOrCreateTags(_container._columnTags)
                        tagsTrieIndex = tags.IndexOf(-1, column.Name)
                    Else
                        Return False
                    End If

                    Dim value As Object = Nothing

                    Try
                        If tags.TryGetValue(tagsTrieIndex, keyObjects, value) <> -1 Then
                            tag = CType(value, TTag)
                            Return True
                        End If
                    Catch
                        Return False
                    End Try

                    tag = tagFactory.Invoke(keys)
                    tags.Value(tagsTrieIndex, keyObjects) = tag
                    Return True
                End SyncLock
            End Function

            Protected Shared Function TryGetOrCreateTag(Of TKey, TTag) _
                (ByVal service As ModelRowContainerBaseService, _
                 ByVal tagFactory As Func(Of TKey(), TTag), _
                 ByRef tag As TTag, _
                 ByVal ParamArray keys() As TKey) As Boolean

                Return service.TryGetOrCreateTag(Of TKey, TTag)(tagFactory, tag, keys)
            End Function

#End Region

#Region " TryGetTag "

            ''' <summary>
            ''' Read-only: never creates tries or nodes. True only when a value of type TTag is
            ''' stored; lookup exceptions are swallowed and reported as False.
            ''' </summary>
            Protected Function TryGetTag(Of TTag) _
                (ByVal key As Object, _
                 ByRef tag As TTag) As Boolean

                Dim rows As ModelRowCollection = If(_Container Is Nothing, Nothing, _Container._rows)
                If rows Is Nothing Then Return False

                SyncLock rows
                    Dim tags As Trie(Of Object, Object)
                    Dim tagsTrieIndex As Integer

                    If TypeOf Me Is ModelRowBase AndAlso _Container._rowTags IsNot Nothing Then
                        Dim row As ModelRowBase = DirectCast(Me, ModelRowBase)
                        tags = _Container._rowTags
                        tagsTrieIndex = tags.TryIndexOf(-1, GetType(Integer), row._containerRowIndex)
                    ElseIf TypeOf Me Is ModelColumn AndAlso _Container._columnTags IsNot Nothing Then
                        Dim column As ModelColumn = DirectCast(Me, ModelColumn)
                        tags = _Container._columnTags
                        tagsTrieIndex = tags.TryIndexOf(-1, column.Name)
                    Else
                        Return False
                    End If

                    If tagsTrieIndex <> -1 Then
                        Dim value As Object = Nothing

                        Try
                            If tags.TryGetValue(tagsTrieIndex, key, value) <> -1 AndAlso TypeOf value Is TTag Then
                                tag = CType(value, TTag)
                                Return True
                            End If
                        Catch
                        End Try
                    End If
                End SyncLock

                Return False
            End Function

            ''' <summary>
            ''' Forwards to the container's own tags, kept in _columnTags under the (Nothing, 0)
            ''' node.
            ''' </summary>
            Protected Shared Function TryGetTag(Of TTag) _
                (ByVal container As ModelRowContainerBase, _
                 ByVal key As Object, ByRef tag As TTag) As Boolean

                Return container.TryGetTag(key, tag)
            End Function

            Protected Shared Function TryGetTag(Of TTag) _
                (ByVal service As ModelRowContainerBaseService, _
                 ByVal key As Object, ByRef tag As TTag) As Boolean

                Return service.TryGetTag(key, tag)
            End Function

            ''' <summary>
            ''' Looks up with the keys array itself as the key.
            ''' </summary>
            Protected Function TryGetTag(Of TTag) _
                (ByRef tag As TTag, ByVal ParamArray keys() As Object) As Boolean

                Dim rows As ModelRowCollection = If(_Container Is Nothing, Nothing, _Container._rows)
                If rows Is Nothing Then Return False

                SyncLock rows
                    Dim tags As Trie(Of Object, Object)
                    Dim tagsTrieIndex As Integer

                    If TypeOf Me Is ModelRowBase AndAlso _Container._rowTags IsNot Nothing Then
                        Dim row As ModelRowBase = DirectCast(Me, ModelRowBase)
                        tags = _Container._rowTags
                        tagsTrieIndex = tags.TryIndexOf(-1, GetType(Integer), row._containerRowIndex)
                    ElseIf TypeOf Me Is ModelColumn AndAlso _Container._columnTags IsNot Nothing Then
                        Dim column As ModelColumn = DirectCast(Me, ModelColumn)
                        tags = _Container._columnTags
                        tagsTrieIndex = tags.TryIndexOf(-1, column.Name)
                    Else
                        Return False
                    End If

                    If tagsTrieIndex <> -1 Then
                        Dim value As Object = Nothing

                        Try
                            If tags.TryGetValue(tagsTrieIndex, keys, value) <> -1 AndAlso TypeOf value Is TTag Then
                                tag = CType(value, TTag)
                                Return True
                            End If
                        Catch
                        End Try
                    End If
                End SyncLock

                Return False
            End Function

            Protected Shared Function TryGetTag(Of TTag) _
                (ByVal service As ModelRowContainerBaseService, _
                 ByRef tag As TTag, ByVal ParamArray keys() As Object) As Boolean

                Return service.TryGetTag(tag, keys)
            End Function

#End Region

#Region " CleanUpPropertyChangedHandlers "

            ''' <summary>
            ''' Removes this item's handler node and resets its cached index. For a row it also
            ''' removes its cell nodes under every column that has a node and, for a ModelRow, under
            ''' every expression of its table; nothing is touched when the item has no node of its
            ''' own.
            ''' </summary>
            Protected Sub CleanUpPropertyChangedHandlers()
                Dim container As ModelRowContainer = _Container
                Dim propertyChangedManager As Trie(Of Object, System.ComponentModel.PropertyChangedEventHandler) = If(container Is Nothing, Nothing, container._propertyChangedManager)
                If propertyChangedManager Is Nothing Then Exit Sub

                ' Same lock as AddHandler, RemoveHandler and the dispatch lookups.
                SyncLock propertyChangedManager
                    If _containerPropertyChangedIndex <> -1 Then
                        propertyChangedManager.RemoveAt(_containerPropertyChangedIndex)
                        _containerPropertyChangedIndex = -1

                        If TypeOf Me Is ModelRowBase Then
                            Dim rowContainerIndex As Integer = DirectCast(Me, ModelRowBase)._containerRowIndex
                            Dim columnTrieIndex As Integer

                            For index As Integer = 0 To container.Columns.Count - 1
                                Dim column As ModelColumn = container.Columns(index)

                                If column._containerPropertyChangedIndex <> -1 Then
                                    columnTrieIndex = propertyChangedManager.TryIndexOf(column._containerPropertyChangedIndex, GetType(Integer), rowContainerIndex)
                                    If columnTrieIndex <> -1 Then propertyChangedManager.RemoveAt(columnTrieIndex)
                                End If
                            Next

                            If TypeOf Me Is ModelRow Then
                                ' A ModelRow's container is cast to ModelTable to reach its
                                ' expressions, so a ModelRow's container must be a ModelTable.
                                Dim table As ModelTable = DirectCast(container, ModelTable)

                                For index As Integer = 0 To table.Expressions.Count - 1
                                    Dim expression As ModelExpression = table.Expressions(index)

                                    If expression._containerPropertyChangedIndex <> -1 Then
                                        columnTrieIndex = propertyChangedManager.TryIndexOf(expression._containerPropertyChangedIndex, GetType(Integer), rowContainerIndex)
                                        If columnTrieIndex <> -1 Then propertyChangedManager.RemoveAt(columnTrieIndex)
                                    End If
                                Next

                                table = Nothing
                            End If
                        End If
                    End If
                End SyncLock
            End Sub

#End Region

            ''' <summary>
            ''' Lets derived row types obtain a slot from the container's private allocator.
            ''' </summary>
            Protected Shared Function CreateContainerRowIndex(ByVal container As ModelRowContainerBase, ByVal row As ModelRowBase) As Integer
                Return container.CreateContainerRowIndex(row)
            End Function

            ''' <summary>
            ''' Gets or creates the row's detail-view node, keyed under the root with a Nothing
            ''' marker and the slot index, the same node RemoveRowCore and ClearRows look for; the
            ''' trie itself is created before the lock is taken.
            ''' </summary>
            Protected Shared Function GetDetailViews(ByVal row As ModelRowBase) As ModelRowBase.DetailViewCollection
                Dim container As ModelRowContainer = row._container

                If container._detailViews Is Nothing Then
                    container._detailViews = New DetailViewTrie(row._container)
                End If

                SyncLock row._container._rows
                    Return New ModelRowBase.DetailViewCollection(container._detailViews, container._detailViews.IndexOf(-1, Nothing, row._containerRowIndex))
                End SyncLock
            End Function

            Protected Shared Function GetValueList(ByVal container As ModelRowContainerBase) As DefaultReadOnlyProperty(Of String, ModelRowCollection)
                Return container._valueList
            End Function

#Region " PropertyChangedHandlerDefined "

            ''' <summary>
            ''' A quick check: True when this item or the given column has a handler node, even one
            ''' kept only for its children; otherwise True only when the container has
            ''' container-wide handlers.
            ''' </summary>
            Protected Overridable ReadOnly Property PropertyChangedHandlerDefined(Optional ByVal column As ModelColumn = Nothing) As Boolean
                Get
                    If _containerPropertyChangedIndex = -1 Then
                        If column Is Nothing OrElse column._containerPropertyChangedIndex = -1 Then
                            Return _container IsNot Nothing AndAlso _container._propertyChangedManager.Value(-1) IsNot Nothing
                        End If
                    End If

                    Return True
                End Get
            End Property

#End Region

#Region " OnPreviewRowStateChanged "

            ''' <summary>
            ''' Forwards only when the row reports its own state change, so that the container pins
            ''' and announces it.
            ''' </summary>
            Protected Overridable Sub OnPreviewRowStateChanged(ByVal row As ModelRowBase, ByVal e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState))
                If row Is Me AndAlso _Container IsNot Nothing Then _Container.OnPreviewRowStateChanged(DirectCast(Me, ModelRowBase), e)
            End Sub

#End Region

#Region " OnPropertyChanged "

            ''' <summary>
            ''' Only a row reporting its own change forwards it to the container; anything else is
            ''' dropped.
            ''' </summary>
            Protected Sub OnPropertyChanged(ByVal row As ModelRowBase, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
                If row Is Me AndAlso _Container IsNot Nothing Then _Container.OnPropertyChanged(row, e) : Exit Sub
            End Sub

            ''' <summary>
            ''' A row forwards its own cell change to the container; a column that is the changed
            ''' cell's column instead passes the event to the row's overridable OnPropertyChanged(e)
            ''' hook.
            ''' </summary>
            Protected Sub OnPropertyChanged(ByVal row As ModelRowBase, ByVal e As Data.ComponentModel.PropertyChangedEventArgs)
                If row Is Me Then
                    If _Container IsNot Nothing Then _Container.OnPropertyChanged(row, e)
                    Exit Sub
                End If

                If e.Column Is Me Then Call DirectCast(row, ModelRowContainerBaseService).OnPropertyChanged(e)
            End Sub

            ''' <summary>
            ''' Broadcasts through the container to the rows in its slots.
            ''' </summary>
            Protected Sub OnPropertyChanged(Of TProperty)(ByVal e As BroadcastPropertyChangedEventArgs(Of TProperty))
                If _Container IsNot Nothing Then _Container.OnPropertyChanged(Of TProperty)(e)
            End Sub

            ''' <summary>
            ''' Empty hook that a row can override to react to changes passed on by one of its
            ''' columns.
            ''' </summary>
            Protected Overridable Sub OnPropertyChanged(ByVal e As Data.ComponentModel.PropertyChangedEventArgs)
            End Sub

#End Region

#Region " Preserve "

            ''' <summary>
            ''' Pins this row strongly in its container's slot; nothing happens for items that are
            ''' not rows.
            ''' </summary>
            Protected Sub Preserve()
                If TypeOf Me Is ModelRowBase Then
                    _Container.PreserveRow(DirectCast(Me, ModelRowBase))
                End If
            End Sub

#End Region

#Region " RemoveRowFromContainer "

            ''' <summary>
            ''' Takes this row out of its container's collection, slot and detail views without
            ''' disposing it, and does nothing when the rows are sealed or the container does not
            ''' own the row; the cast fails for items that are not rows.
            ''' </summary>
            Protected Sub RemoveRowFromContainer()
                _container.RemoveRowCore(DirectCast(Me, ModelRowBase), False)
            End Sub

#End Region

#End Region

        End Class
    End Class
End Namespace
