' Keeps a trie whose entries sit in one array of slots, with parent, child and sibling relations
' stored as slot indexes and bucket chains for key lookup, and lets many threads read while
' writers serialize on the instance's monitor. Structural writers such as RemoveAt, Clear, LinkTo
' and the moves enter the lock, mark _version busy, change the arrays and clear the mark. Readers
' build a PrivateWorkingCopy that snapshots _buckets, _entries, _count and _version and read
' through those captured arrays, so a resize that swaps in new arrays does not move data under a
' running read. A lookup that misses and is allowed to add falls back to GetOrCreateEntry under
' the lock, then refreshes its snapshot. Removed slots are marked with ciInvalidEntry, skipped by
' reads and iterators, and recycled through a free chain that Resize rebuilds from
' _nextFreeEntryIndexes, while link entries store another entry's index encoded in a negative
' FirstChildEntryIndex.
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Common

Namespace Collections.Concurrent

''' <summary>
''' Its members Shadows the base members they wrap rather than overriding them, so a call made
''' through a Trie(Of TKey, TValue) reference reaches the base version, without the lock or the
''' working copy.
''' </summary>
Public Class ConcurrentTrie(Of TKey, TValue)
    Inherits Trie(Of TKey, TValue)
    ''' <summary>
    ''' Register value that marks a slot as removed; it sets all 29 low bits, the same bits
    ''' LastChildTrieIndex masks out of Register, and GetEntryIndex, the iterators, UpdateEntry and
    ''' Resize test for it to skip dead slots.
    ''' </summary>
    Protected Const ciInvalidEntry As Integer = &H1FFFFFFF

    ''' <summary>
    ''' Index of the first slot never handed out; CreateEntryCore and GetOrCreateEntry call Resize
    ''' when it reaches the array length, and the rehash loops in Capacity and Resize use it as
    ''' their upper bound.
    ''' </summary>
    Protected _nextEntryIndex As Integer
    ''' <summary>
    ''' Slot indexes recorded by RemoveAt in removal order; Resize rebuilds the free chain from this
    ''' list, and Clear resets it to its default.
    ''' </summary>
    Protected _nextFreeEntryIndexes As ArrayBufferStruct(Of Integer)
    ''' <summary>
    ''' Change counter read by PrivateWorkingCopy.InitFields. Writers OR ciIgnoreComparerFlag into
    ''' it while they work and afterwards clear the sign bit; the code treats a negative value as a
    ''' write in progress. Allocating calls also advance it, wrapping from Integer.MaxValue to 0.
    ''' </summary>
    Protected _version As Integer

#Region " Constructors "
    Public Sub New()
    End Sub

    Public Sub New(ByVal capacity As Integer)
        MyBase.New(capacity)
    End Sub

    Public Sub New(ByVal capacity As Integer, ByVal comparer As IEqualityComparer(Of TKey))
        MyBase.New(capacity, comparer)
    End Sub

    Public Sub New(ByVal comparer As IEqualityComparer(Of TKey))
        MyBase.New(comparer)
    End Sub

    Public Sub New(ByVal defaultValue As TValue, ByVal capacity As Integer?, ByVal comparer As IEqualityComparer(Of TKey))
        MyBase.New(defaultValue, capacity, comparer)
    End Sub
#End Region

#Region " Public Instance Properties "
    ''' <summary>
    ''' Getting reports the entries array length, 0 before anything is allocated; the array is read
    ''' into a local once so the null test and Length refer to the same array even if a writer
    ''' replaces it meanwhile.
    ''' </summary>
    Public Shadows Property Capacity() As Integer
        Get
            Dim local_entries As Trie(Of TKey, TValue).Entry() = MyBase._entries
            Return If(local_entries Is Nothing, 0, local_entries.Length)
        End Get
        Set(ByVal value As Integer)
            Dim lockTaken As Boolean = False
            ' Monitor.Enter sits inside Try and the work inside Finally: lockTaken tells whether
            ' the lock is really held, and only then does the body run. Where thread aborts exist
            ' they are deferred until a Finally block ends, so the arrays are not left half
            ' replaced.
            Try
                Monitor.Enter(Me, lockTaken)
            Finally
                If lockTaken Then
                    ' local_version keeps the value from before the busy flag is set, so the
                    ' assignment at the end both advances the counter and drops the flag in one
                    ' write.
                    Dim local_version As Integer = _version
                    _version = local_version Or ciIgnoreComparerFlag
                    If MyBase._entries Is Nothing Then
                        ' Fresh allocation: one is taken off because VB array bounds are upper
                        ' indexes, so both arrays end up with exactly NearestBucketSize(value)
                        ' elements.
                        value = NearestBucketSize(value) - 1
                        MyBase._buckets = New Integer(value) {}
                        ' MemSet fills every byte with 255, which makes each Integer -1, the
                        ' empty-bucket value that chain walks stop on.
                        MemSet(MyBase._buckets, 255)
                        MyBase._entries = New Trie(Of TKey, TValue).Entry(value) {}
                    ElseIf MyBase._entries.Length < value Then
                        ' Growing only. The entries are copied into a larger array, and because a
                        ' bucket index depends on the array length, every live entry must be
                        ' relinked into the new, all-empty buckets.
                        value = NearestBucketSize(value)
                        MyBase._buckets = New Integer(value - 1) {}
                        MemSet(MyBase._buckets, 255)
                        Dim local_newEntries As Trie(Of TKey, TValue).Entry() = New Trie(Of TKey, TValue).Entry(value - 1) {}
                        Array.Copy(MyBase._entries, local_newEntries, MyBase._entries.Length)
                        MyBase._entries = local_newEntries
                        ' Nonzero once any slot was handed out. The loop relinks slots in pairs
                        ' and the And test catches an odd leftover: with _nextEntryIndex 5 it
                        ' relinks 0 and 1, then 2 and 3, then 4.
                        If _nextEntryIndex Then
                            For idx As Integer = 0 To _nextEntryIndex - 2 Step 2
                                UpdateEntry(idx, value)
                                UpdateEntry(idx + 1, value)
                            Next idx
                            If _nextEntryIndex And &H1 Then
                                UpdateEntry(_nextEntryIndex - 1, value)
                            End If
                        End If
                    Else
                        ' A requested size at or below the current length changes nothing; taking
                        ' one off here cancels the increment below, so readers see the same
                        ' version.
                        local_version -= 1
                    End If
                    ' Wraps to 0 instead of overflowing, keeping the counter non-negative for
                    ' InitFields.
                    _version = If(local_version = Integer.MaxValue, 0, local_version + 1)
                    Monitor.Exit(Me)
                End If
            End Try
        End Set
    End Property
#End Region

#Region " Public Instance Methods "
    ''' <summary>
    ''' Empties the trie under the lock. With _minBucketsIndex nonzero both arrays are reallocated
    ''' at that upper index with empty buckets; otherwise they are dropped and the next insert
    ''' creates them through Resize.
    ''' </summary>
    Public Overloads Sub Clear()
        Dim lockTaken As Boolean = False
        Try
            Monitor.Enter(Me, lockTaken)
        Finally
            If lockTaken Then
                _version = _version Or ciIgnoreComparerFlag

                If _minBucketsIndex Then
                    _buckets = New Integer(_minBucketsIndex) {}
                    MemSet(_buckets, 255)
                    _entries = New Trie(Of TKey, TValue).Entry(_minBucketsIndex) {}
                Else
                    _entries = Nothing
                    _buckets = Nothing
                End If
                ' All allocation state returns to the start: no slots handed out, an empty free
                ' chain, no recorded free slots and no links.
                _count = 0
                _nextEntryIndex = 0
                _nextFreeEntryIndex = -1
                _linkToCount = 0
                _nextFreeEntryIndexes = Nothing
                'reset root to default values
                _root = New Trie(Of TKey, TValue).Entry() With {
                    .FirstChildEntryIndex = -1,
                    .NextSiblingEntryIndex = -1,
                    .PreviousSiblingEntryIndex = -1
                }
                ' Setting 0 both clears the busy flag and restarts the counter; a working copy
                ' built before the clear keeps the arrays it captured.
                _version = 0
                Monitor.Exit(Me)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Removes every child subtree below parentTrieIndex but keeps the entry itself; a negative
    ''' index stands for the root, so the whole trie is cleared.
    ''' </summary>
    Public Overloads Sub Clear(ByVal parentTrieIndex As Integer)
        If parentTrieIndex < 0 Then
            Clear()
            Return
        End If

        Dim lockTaken As Boolean = False
        Try
            Monitor.Enter(Me, lockTaken)
            _version = _version Or ciIgnoreComparerFlag

            If CheckParentTrieIndex(parentTrieIndex) Then
                ' Each pass removes the parent's current first child with RemoveAt, which enters
                ' the monitor again on the same thread. The loop depends on each removal changing
                ' FirstChildEntryIndex and ends when it reads -1; Exit Sub still runs the Finally
                ' that clears the flag and releases the lock.
                Do
                    Dim trieIndex As Integer = _entries(parentTrieIndex).FirstChildEntryIndex
                    If trieIndex = -1 Then Exit Sub
                    [RemoveAt](trieIndex)
                Loop
            End If
        Finally
            If lockTaken Then
                ' Only the flag is cleared; removals do not advance the counter.
                _version = _version And Integer.MaxValue
                Monitor.Exit(Me)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Make a (shallow) copy of this <see cref="ConcurrentTrie(Of TKey, TValue)"/> instance.
    ''' </summary>
    ''' <remarks>The internal structure is preserved when copying a <see cref="ConcurrentTrie(Of TKey, TValue)"/> instance.</remarks>
    Public Shadows Function Copy() As ConcurrentTrie(Of TKey, TValue)
        ' A new instance with the same comparer is filled by CopyTo, which holds this trie's lock
        ' while it copies.
        Return CopyTo(New ConcurrentTrie(Of TKey, TValue)(_comparer))
    End Function

    ''' <summary>
    ''' Copies the structure first, then passes the copy and fnCopyValue to UpdateValues; the
    ''' overload below does the same with a callback that also takes an Integer.
    ''' </summary>
    Public Shadows Function Copy(ByVal fnCopyValue As Func(Of TValue, TValue)) As ConcurrentTrie(Of TKey, TValue)
        Return Trie(Of TKey, TValue).UpdateValues(Of ConcurrentTrie(Of TKey, TValue))(Copy(), fnCopyValue)
    End Function

    Public Shadows Function Copy(ByVal fnCopyValue As Func(Of Integer, TValue, TValue)) As ConcurrentTrie(Of TKey, TValue)
        Return Trie(Of TKey, TValue).UpdateValues(Of ConcurrentTrie(Of TKey, TValue))(Copy(), fnCopyValue)
    End Function

    ''' <summary>
    ''' The lock is held across the concurrent fields and the base copy, so _nextEntryIndex, the
    ''' recorded free slots and _version match the copied arrays.
    ''' </summary>
    Protected Shadows Function CopyTo(Of TTrie As {ConcurrentTrie(Of TKey, TValue)})(ByVal trie As TTrie) As TTrie
        SyncLock Me
            trie._nextEntryIndex = _nextEntryIndex
            trie._nextFreeEntryIndexes = _nextFreeEntryIndexes.Copy
            trie._version = _version
            Return MyBase.CopyTo(trie)
        End SyncLock
    End Function

    ''' <summary>
    ''' Default property, so trie(i) gives the number of children of i; a negative index counts the
    ''' root's children and an index that fails CheckParentTrieIndex gives 0.
    ''' </summary>
    Default Public Shadows ReadOnly Property Count(ByVal parentTrieIndex As Integer) As Integer
        Get
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return pwc(parentTrieIndex)
        End Get
    End Property

    ''' <inheritdoc />
    Protected Overrides Function CreateEntryCore(parentTrieIndex As Integer, key As TKey, hashCode As Integer, length As Integer, ByVal bucketIndex As Integer) As Integer
        ' Allocates and links a slot for a key without checking whether it already exists, and
        ' takes no lock and leaves _version alone. The slot is slot 0 of freshly created arrays,
        ' the head of the free chain, or the next never-used slot, calling Resize first when the
        ' passed length equals _nextEntryIndex.
        Dim trieIndex As Integer

        ' The allocation runs in the Finally of an empty Try so that, where thread aborts exist,
        ' it cannot stop halfway through linking.
        Try
        Finally
            If _entries Is Nothing Then
                trieIndex = 0
                ' Resize returns the new array length; the bucket is recomputed with it because
                ' GetBucketIndex depends on that length, and the bucketIndex passed in was
                ' computed for the old size.
                bucketIndex = GetBucketIndex(hashCode, parentTrieIndex, Resize())
                _nextEntryIndex = 1
            ElseIf _nextFreeEntryIndex > -1 Then
                trieIndex = _nextFreeEntryIndex
                ' Free slots are chained through NextEntryIndex, so taking the head means moving
                ' the head to its link.
                _nextFreeEntryIndex = _entries(trieIndex).NextEntryIndex
            Else
                trieIndex = _nextEntryIndex
                If length = _nextEntryIndex Then
                    bucketIndex = GetBucketIndex(hashCode, parentTrieIndex, Resize())
                End If
                _nextEntryIndex += 1
            End If
            ' The new entry receives the current bucket head and then becomes the head itself, so
            ' chains grow at the front.
            _entries(trieIndex) = New Trie(Of TKey, TValue).Entry(Me, parentTrieIndex, trieIndex, hashCode, key, _defaultValue, _buckets(bucketIndex))
            _buckets(bucketIndex) = trieIndex
            _count += 1
        End Try

        Return trieIndex
    End Function

    ''' <inheritdoc />
    Protected Overrides ReadOnly Property CreateEntrySupported() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Like the other read members below, this builds a new PrivateWorkingCopy per call, so each
    ''' call works on the arrays current when it starts, and the snapshot is taken without the lock
    ''' unless InitFields sees a write in progress.
    ''' </summary>
    Public Shadows ReadOnly Property FirstChildTrieIndex(ByVal parentTrieIndex As Integer) As Integer
        Get
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return pwc.FirstChildTrieIndex(parentTrieIndex)
        End Get
    End Property

    ''' <summary>
    ''' The result is an iterator over the working copy's captured arrays; it runs lazily, so
    ''' entries are read while enumerating, not at this call.
    ''' </summary>
    Public Shadows Function GetChildren(ByVal parentTrieIndex As Integer) As IEnumerable(Of Integer)
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetChildren(parentTrieIndex)
    End Function

    Public Shadows Function GetDescendants(ByVal parentTrieIndex As Integer, ByVal orderMode As Enums.enumOrderMode) As IEnumerable(Of Integer)
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetDescendants(parentTrieIndex, orderMode)
    End Function

    Public Shadows Function GetGeneration(ByVal level As Integer) As IEnumerable(Of Integer)
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetGeneration(level)
    End Function

    Public Shadows Function GetGenerationItems(ByVal level As Integer) As IEnumerable(Of KeyValuePair(Of TKey, TValue))
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetGenerationItems(level)
    End Function

    Public Shadows Function GetGenerationKeys(ByVal level As Integer) As IEnumerable(Of TKey)
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetGenerationKeys(level)
    End Function

    Public Shadows Function GetGenerationValues(ByVal level As Integer) As IEnumerable(Of TValue)
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetGenerationValues(level)
    End Function

    Public Shadows Function GetHashCodeKeyValueTuple(ByVal parentTrieIndex As Integer) As IEnumerable(Of ValueTuple(Of Integer, TKey, TValue))
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetHashCodeKeyValueTuple(parentTrieIndex)
    End Function

    Public Shadows Function GetItems(ByVal parentTrieIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey, TValue))
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetItems(parentTrieIndex)
    End Function

    Public Shadows Function GetItems(parentTrieIndex As Integer, orderMode As Enums.enumOrderMode) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetItems(parentTrieIndex, orderMode)
    End Function

    Public Shadows Function GetKeys(ByVal parentTrieIndex As Integer) As IEnumerable(Of TKey)
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetKeys(parentTrieIndex)
    End Function

    Public Shadows Function GetLinkedToTrieIndex(ByVal trieIndex As Integer, ByVal scope As Enums.enumTrieLinkedToScope) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetLinkedToTrieIndex(trieIndex, scope)
    End Function

    ''' <summary>
    ''' Repeats the lookup under the lock and adds the key only if it is still missing, so two
    ''' threads that both missed in their snapshots end up with one entry. isNew reports whether a
    ''' slot was allocated; the result stays -1 only if the lock was not taken.
    ''' </summary>
    Protected Function GetOrCreateEntry(parentTrieIndex As Integer, key As TKey, hashCode As Integer, ByRef isNew As Boolean) As Integer
        Dim trieIndex As Integer = -1, bucketIndex As Integer
        Dim lockTaken As Boolean = False

        Try
            Monitor.Enter(Me, lockTaken)
        Finally
            If lockTaken Then
                Dim local_version As Integer = _version
                ' local_version holds the value from before the flag, so the final assignment
                ' advances it and drops the flag together.
                _version = local_version Or ciIgnoreComparerFlag
                If _entries Is Nothing Then
                    trieIndex = 0
                    bucketIndex = GetBucketIndex(hashCode, parentTrieIndex, Resize())
                    _nextEntryIndex = 1
                    isNew = True
                Else
                    ' With arrays present the bucket comes from the current length; it is
                    ' recomputed below only if Resize changes that length.
                    bucketIndex = GetBucketIndex(hashCode, parentTrieIndex, _entries.Length)
                    trieIndex = GetEntryIndex(key, hashCode, bucketIndex, parentTrieIndex)
                    isNew = trieIndex < 0
                    If Not isNew Then
                        ' Found: cancel the coming increment so a plain hit leaves the version
                        ' unchanged.
                        local_version -= 1
                    ElseIf _nextFreeEntryIndex > -1 Then
                        trieIndex = _nextFreeEntryIndex
                        _nextFreeEntryIndex = _entries(trieIndex).NextEntryIndex
                    Else
                        trieIndex = _nextEntryIndex
                        ' The arrays are full once _nextEntryIndex reaches their length; Resize
                        ' grows them, for example from 7 slots to 17, and relinks every live
                        ' entry, so the bucket is computed again for the new length.
                        If _entries.Length = _nextEntryIndex Then
                            bucketIndex = GetBucketIndex(hashCode, parentTrieIndex, Resize())
                        End If
                        _nextEntryIndex += 1
                    End If
                End If
                If isNew Then
                    _entries(trieIndex) = New Trie(Of TKey, TValue).Entry(Me, parentTrieIndex, trieIndex, hashCode, key, _defaultValue, _buckets(bucketIndex))
                    _buckets(bucketIndex) = trieIndex
                    _count += 1
                End If
                ' Wraps to 0 at Integer.MaxValue rather than overflowing.
                _version = If(local_version = Integer.MaxValue, 0, local_version + 1)
                Monitor.Exit(Me)
            End If
        End Try

        Return trieIndex
    End Function

    Public Shadows Function GetPath(ByVal trieIndex As Integer) As TKey()
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetPath(trieIndex)
    End Function

    ''' <summary>
    ''' The working copy's GetValue goes through IndexOfCore, which adds a missing key with the
    ''' default value; TryGetValue is the lookup that never adds.
    ''' </summary>
    Public Shadows Function GetValue(ByVal key As TKey, ByRef value As TValue) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetValue(-1, key, GetHashCode(key, MyBase._comparer), value)
    End Function

    Public Shadows Function GetValue(ByVal parentTrieIndex As Integer, ByVal key As TKey, ByRef value As TValue) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetValue(parentTrieIndex, key, GetHashCode(key, MyBase._comparer), value)
    End Function

    ''' <summary>
    ''' The keys form a path starting at the root; IndexOf creates any missing level on the way.
    ''' </summary>
    Public Shadows Function GetValue(ByVal keys As TKey(), ByRef value As TValue) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetValue(-1, keys, value)
    End Function

    Public Shadows Function GetValue(ByVal parentTrieIndex As Integer, ByVal keys As TKey(), ByRef value As TValue) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetValue(parentTrieIndex, keys, value)
    End Function

    Public Shadows Function GetValues(ByVal parentTrieIndex As Integer) As IEnumerable(Of TValue)
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetValues(parentTrieIndex)
    End Function

    Public Shadows Function HasChildren(ByVal parentTrieIndex As Integer) As Boolean
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.HasChildren(parentTrieIndex)
    End Function

    ''' <summary>
    ''' A negative index gives the root's hash, and an index past the end, or no arrays yet, gives
    ''' _nullHashCode; the array is read into a local once so a concurrent resize cannot swap it
    ''' between the bounds check and the read.
    ''' </summary>
    Public Shadows ReadOnly Property HashCode(ByVal trieIndex As Integer) As Integer
        Get
            Dim local_entries As Trie(Of TKey, TValue).Entry() = _entries
            Return If(trieIndex < 0, _root.HashCode, If(local_entries IsNot Nothing AndAlso trieIndex < local_entries.Length, local_entries(trieIndex).HashCode, _nullHashCode))
        End Get
    End Property

    ''' <summary>
    ''' Unlike TryIndexOf, the IndexOf overloads add a missing key through IndexOfCore instead of
    ''' returning -1.
    ''' </summary>
    Public Shadows Function IndexOf(ByVal key As TKey) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)

        Dim isNew As Boolean = False
        Return pwc.IndexOfCore(-1, key, GetHashCode(key, _comparer), isNew)
    End Function

    ''' <summary>
    ''' parentTrieIndex is ByRef here but IndexOfCore takes it by value, so the caller's variable is
    ''' not changed.
    ''' </summary>
    Public Shadows Function IndexOf(ByRef parentTrieIndex As Integer, ByVal key As TKey) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)

        Dim isNew As Boolean = False
        Return pwc.IndexOfCore(parentTrieIndex, key, GetHashCode(key, _comparer), isNew)
    End Function

    Public Shadows Function IndexOf(ByVal parentTrieIndex As Integer, ByVal key As TKey, hashCode As Integer) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)

        Dim isNew As Boolean = False
        Return pwc.IndexOfCore(parentTrieIndex, key, hashCode, isNew)
    End Function

    ''' <summary>
    ''' isNew is set only when IndexOfCore has to call GetOrCreateEntry; if the snapshot finds the
    ''' key, it keeps whatever the caller passed.
    ''' </summary>
    Public Shadows Function IndexOf(ByVal parentTrieIndex As Integer, ByVal key As TKey, hashCode As Integer, ByRef isNew As Boolean) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.IndexOfCore(parentTrieIndex, key, hashCode, isNew)
    End Function

    Public Shadows Function IndexOf(ByVal ParamArray keys As TKey()) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.IndexOf(-1, keys)
    End Function

    ''' <summary>
    ''' Here parentTrieIndex does come back changed: the working copy's IndexOf leaves it on the
    ''' parent of the last key, after following links.
    ''' </summary>
    Public Shadows Function IndexOf(ByRef parentTrieIndex As Integer, ByVal ParamArray keys As TKey()) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.IndexOf(parentTrieIndex, keys)
    End Function

    Public Shadows ReadOnly Property Key(ByVal trieIndex As Integer) As TKey
        Get
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return pwc.Key(trieIndex)
        End Get
    End Property

    Public Shadows ReadOnly Property LastChildTrieIndex(ByVal parentTrieIndex As Integer) As Integer
        Get
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return pwc.LastChildTrieIndex(parentTrieIndex)
        End Get
    End Property

    ''' <summary>
    ''' LinkTo, MoveAfter, MoveBefore, SetParentTrieIndex, Unlink and Transcode by index share one
    ''' pattern: the base method runs under the lock between setting the busy flag and clearing the
    ''' sign bit. They do not advance the counter, and success stays False if the lock was not
    ''' taken.
    ''' </summary>
    Public Shadows Function LinkTo(
ByVal trieIndex As Integer,
ByVal linkedToTrieIndex As Integer,
ByVal scope As Enums.enumTrieLinkedToScope) As Boolean

        Dim lockTaken As Boolean = False, success As Boolean

        Try
            Monitor.Enter(Me, lockTaken)
        Finally
            If lockTaken Then
                _version = _version Or ciIgnoreComparerFlag
                success = MyBase.LinkTo(trieIndex, linkedToTrieIndex, scope)
                _version = _version And Integer.MaxValue
                Monitor.Exit(Me)
            End If
        End Try

        Return success
    End Function

    Public Shadows Function MoveAfter(ByVal trieIndex As Integer, ByVal newPreviousSiblingTrieIndex As Integer) As Boolean
        Dim lockTaken As Boolean = False, success As Boolean

        Try
            Monitor.Enter(Me, lockTaken)
        Finally
            If lockTaken Then
                _version = _version Or ciIgnoreComparerFlag
                success = MyBase.MoveAfter(trieIndex, newPreviousSiblingTrieIndex)
                _version = _version And Integer.MaxValue
                Monitor.Exit(Me)
            End If
        End Try

        Return success
    End Function

    Public Shadows Function MoveBefore(ByVal trieIndex As Integer, ByVal newNextSiblingTrieIndex As Integer) As Boolean
        Dim lockTaken As Boolean = False, success As Boolean

        Try
            Monitor.Enter(Me, lockTaken)
        Finally
            If lockTaken Then
                _version = _version Or ciIgnoreComparerFlag
                success = MyBase.MoveBefore(trieIndex, newNextSiblingTrieIndex)
                _version = _version And Integer.MaxValue
                Monitor.Exit(Me)
            End If
        End Try

        Return success
    End Function

    Public Shadows ReadOnly Property ParentTrieIndex(ByVal trieIndex As Integer) As Integer
        Get
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return pwc.ParentTrieIndex(trieIndex)
        End Get
    End Property

    Public Shadows Function Remove(ByVal key As TKey) As Boolean
        ' The lookup and RemoveAt run under the same lock, which RemoveAt enters again.
        SyncLock Me
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return [RemoveAt](pwc.GetEntryIndex(-1, key, GetHashCode(key, MyBase._comparer)))
        End SyncLock
    End Function

    Public Shadows Function Remove(ByVal parentTrieIndex As Integer, ByVal key As TKey) As Boolean
        SyncLock Me
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return [RemoveAt](pwc.GetEntryIndex(parentTrieIndex, key, GetHashCode(key, MyBase._comparer)))
        End SyncLock
    End Function

    ''' <summary>
    ''' The path is resolved with TryIndexOf, which creates no levels and does not follow links
    ''' between them.
    ''' </summary>
    Public Shadows Function Remove(ByVal ParamArray keys As TKey()) As Boolean
        SyncLock Me
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return [RemoveAt](pwc.TryIndexOf(-1, keys))
        End SyncLock
    End Function

    Public Shadows Function Remove(ByVal parentTrieIndex As Integer, ByVal ParamArray keys As TKey()) As Boolean
        SyncLock Me
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return [RemoveAt](pwc.TryIndexOf(parentTrieIndex, keys))
        End SyncLock
    End Function

    ''' <summary>
    ''' Removes trieIndex and its whole subtree without recursion. The stack starts with trieIndex;
    ''' each valid popped slot pushes its first child, and every slot except the starting one also
    ''' pushes its next sibling, so all child lists below are covered while the starting entry's own
    ''' siblings are left alone. Returns True only if the starting slot passed CheckTrieIndex and
    ''' was removed.
    ''' </summary>
    Public Shadows Function RemoveAt(ByVal trieIndex As Integer) As Boolean
        Dim isFirst As Boolean = True, length As Integer = If(_entries Is Nothing, 0, _entries.Length)
        Dim stack As New Stack(Of Integer)
        Dim lockTaken As Boolean = False

        Try
            Monitor.Enter(Me, lockTaken)
            ' length is read again once the lock is held, since a resize before that changes it;
            ' every bucket index in the loop uses this one length.
            length = If(_entries Is Nothing, 0, _entries.Length)
            _version = _version Or ciIgnoreComparerFlag
            stack.Push(trieIndex)
            While stack.Count
                trieIndex = stack.Pop
                If Me.CheckTrieIndex(trieIndex) Then
                    Dim entry As Trie(Of TKey, TValue).Entry = _entries(trieIndex)
                    Dim bucketIndex As Integer = GetBucketIndex(entry.HashCode, entry.ParentEntryIndex, length)
                    ' A value below -1 marks a link rather than a first child: the link count
                    ' drops and the target's children are not visited, since they belong to the
                    ' target.
                    If entry.FirstChildEntryIndex < -1 Then
                        _linkToCount -= 1
                    ElseIf entry.FirstChildEntryIndex > -1 Then
                        stack.Push(entry.FirstChildEntryIndex)
                    End If
                    ' The slot is marked removed first, so readers that test Register skip it from
                    ' here on, and Key and Value are cleared so the slot keeps no references. The
                    ' index is recorded so Resize can put the slot back on the free chain.
                    Try
                    Finally
                        _entries(trieIndex).Register = ciInvalidEntry
                        Free(trieIndex, bucketIndex, isFirst)
                        _entries(trieIndex).Key = Nothing
                        _entries(trieIndex).Value = Nothing
                        _count -= 1
                        _nextFreeEntryIndexes.Add(trieIndex)
                    End Try
                    ' Removing A with children B and C visits A, pushes B; B is not first, so C is
                    ' pushed; then C. A's own next sibling is never pushed.
                    If isFirst Then
                        isFirst = False
                    ElseIf entry.NextSiblingEntryIndex <> -1 Then
                        stack.Push(entry.NextSiblingEntryIndex)
                    End If
                End If
            End While
        Finally
            If lockTaken Then
                _version = _version And Integer.MaxValue
                Monitor.Exit(Me)
            End If
        End Try

        Return Not isFirst
    End Function

    ''' <summary>
    ''' Grows the arrays along a fixed table when _nextEntryIndex has reached a table size, relinks
    ''' every live entry into fresh buckets and rebuilds the free chain. With no arrays yet it
    ''' creates three empty buckets and three slots. The new length is returned so callers can
    ''' recompute their bucket index.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Function Resize() As Integer
        Dim newSize As Integer

        If _entries Is Nothing Then
            _buckets = New Integer() {-1, -1, -1}
            _entries = New Trie(Of TKey, TValue).Entry(2) {}
            newSize = 3
        Else
            ' Each size is the key for the next, roughly doubling: a trie that fills 3 slots moves
            ' to 7, then 17, 37 and so on up to Integer.MaxValue. Any other _nextEntryIndex keeps
            ' the current length, so the arrays are rebuilt at the same size.
            Select Case _nextEntryIndex
                Case 3
                    newSize = 7
                Case 7
                    newSize = 17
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
                    newSize = Integer.MaxValue
                Case Else
                    newSize = _entries.Length
            End Select

            Dim newBuckets(newSize - 1) As Integer

            ' All buckets start at -1 so UpdateEntry can push each entry onto an empty chain.
            MemSet(newBuckets, 255)

            Dim newEntries(newSize - 1) As Trie(Of TKey, TValue).Entry
            ' Slots are copied whole, removed ones and their Register marks included, so indexes
            ' held elsewhere keep pointing at the same entries.
            Array.Copy(_entries, newEntries, _entries.Length)

            _entries = newEntries
            _buckets = newBuckets

            ' Rehash all buckets and entries
            For idx As Integer = 0 To _nextEntryIndex - 2 Step 2
                UpdateEntry(idx, newSize)
                UpdateEntry(idx + 1, newSize)
            Next idx
            ' When _nextEntryIndex is odd the pairs reach _nextEntryIndex - 2 and this call covers
            ' the last slot: with 7, the pairs are 0-1, 2-3 and 4-5, and this handles 6.
            UpdateEntry(_nextEntryIndex - 1, newSize)

            ' The free chain is rebuilt from the recorded slots alone. Walking the list backwards
            ' makes each slot point at the one chained before it, so recorded 5, 9, 2 gives the
            ' chain 5, then 9, then 2, with 5 as head.
            If _nextFreeEntryIndexes.Count Then
                _nextFreeEntryIndex = -1
                Dim local_chained As New HashSet(Of Integer)
                With _nextFreeEntryIndexes
                    For i As Integer = .Count - 1 To 0 Step -1
                        ' Slots handed out again since they were recorded are live and skipped,
                        ' and a slot recorded more than once is chained only once.
                        If _entries(.Items(i)).Register = ciInvalidEntry AndAlso local_chained.Add(.Items(i)) Then
                            ' The fresh entry carries the previous head as its link, and the
                            ' removed mark is written again so the slot still reads as removed.
                            _entries(.Items(i)) = New Trie(Of TKey, TValue).Entry(_nextFreeEntryIndex)
                            _entries(.Items(i)).Register = ciInvalidEntry
                            _nextFreeEntryIndex = .Items(i)
                        End If
                    Next i
                End With
            End If
        End If


        Return newSize
    End Function

    Public Shadows Function SetParentTrieIndex(ByVal trieIndex As Integer, ByVal newParentTrieIndex As Integer) As Boolean
        Dim lockTaken As Boolean = False, success As Boolean

        Try
            Monitor.Enter(Me, lockTaken)
        Finally
            If lockTaken Then
                _version = _version Or ciIgnoreComparerFlag
                success = MyBase.SetParentTrieIndex(trieIndex, newParentTrieIndex)
                _version = _version And Integer.MaxValue
                Monitor.Exit(Me)
            End If
        End Try

        Return success
    End Function

    ''' <summary>
    ''' Renames a key at root level in place. It returns False if newKey already exists there;
    ''' otherwise the slot holding oldKey takes the new key and hash, keeping its index, value and
    ''' children, and when oldKey is absent newKey is simply added. The working copy is built before
    ''' the busy flag is set, because InitFields throws when it sees the flag on the thread that
    ''' holds the lock.
    ''' </summary>
    Public Shadows Function Transcode(ByVal oldKey As TKey, ByVal newKey As TKey) As Boolean
        Dim lockTaken As Boolean = False

        Try
            Monitor.Enter(Me, lockTaken)
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            _version = _version Or ciIgnoreComparerFlag
            Dim hashCode As Integer = GetHashCode(newKey, _comparer)

            If pwc.GetEntryIndex(-1, newKey, hashCode) = -1 Then
                Dim entryIndex As Integer = pwc.GetEntryIndex(-1, oldKey, GetHashCode(oldKey, _comparer))
                Dim isNew As Boolean
                If entryIndex = -1 Then
                    GetOrCreateEntry(-1, newKey, hashCode, isNew)
                Else
                    TranscodeCore(-1, newKey, hashCode, entryIndex)
                End If
                ' Returning inside Try still runs the Finally that clears the flag and releases
                ' the lock.
                Return True
            End If

            Return False
        Finally
            If lockTaken Then
                _version = _version And Integer.MaxValue
                Monitor.Exit(Me)
            End If
        End Try

    End Function

    ''' <summary>
    ''' Same as the root-level overload, with both keys looked up under parentTrieIndex.
    ''' </summary>
    Public Shadows Function Transcode(ByVal parentTrieIndex As Integer, ByVal oldKey As TKey, ByVal newKey As TKey) As Boolean
        Dim lockTaken As Boolean = False

        Try
            Monitor.Enter(Me, lockTaken)
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            _version = _version Or ciIgnoreComparerFlag
            Dim hashCode As Integer = GetHashCode(newKey, _comparer)

            If pwc.GetEntryIndex(parentTrieIndex, newKey, hashCode) = -1 Then
                Dim entryIndex As Integer = pwc.GetEntryIndex(parentTrieIndex, oldKey, GetHashCode(oldKey, _comparer))
                Dim isNew As Boolean
                If entryIndex = -1 Then
                    GetOrCreateEntry(parentTrieIndex, newKey, hashCode, isNew)
                Else
                    TranscodeCore(parentTrieIndex, newKey, hashCode, entryIndex)
                End If
                Return True
            End If

            Return False
        Finally
            If lockTaken Then
                _version = _version And Integer.MaxValue
                Monitor.Exit(Me)
            End If
        End Try
    End Function

    Public Shadows Function Transcode(ByVal trieIndex As Integer, ByVal newKey As TKey) As Boolean
        Dim lockTaken As Boolean = False, success As Boolean

        Try
            Monitor.Enter(Me, lockTaken)
            _version = _version Or ciIgnoreComparerFlag
            success = MyBase.Transcode(trieIndex, newKey)
        Finally
            If lockTaken Then
                _version = _version And Integer.MaxValue
                Monitor.Exit(Me)
            End If
        End Try

        Return success
    End Function

    ''' <summary>
    ''' Moves a slot to the bucket chain of its new key: Free is called with the bucket computed
    ''' from the old hash, then the slot is pushed onto the head of the chain for the new hash. Both
    ''' bucket computations use parentTrieIndex, which matches the slot's parent because the slot
    ''' was found under it.
    ''' </summary>
    Private Sub TranscodeCore(ByVal parentTrieIndex As Integer, ByVal newKey As TKey, ByVal hashCode As Integer, ByVal entryIndex As Integer)
        Dim bucketNumber As Integer = GetBucketIndex(_entries(entryIndex).HashCode, parentTrieIndex, _entries.Length)
        Free(entryIndex, bucketNumber, False)
        bucketNumber = GetBucketIndex(hashCode, parentTrieIndex, _entries.Length)
        _entries(entryIndex).HashCode = hashCode
        _entries(entryIndex).Key = newKey
        _entries(entryIndex).NextEntryIndex = _buckets(bucketNumber)
        _buckets(bucketNumber) = entryIndex

    End Sub

    ''' <summary>
    ''' Lookup only: returns -1 and leaves value untouched when the key is missing.
    ''' </summary>
    Public Shadows Function TryGetValue(ByVal key As TKey, ByRef value As TValue) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.TryGetValue(-1, key, GetHashCode(key, MyBase._comparer), value)
    End Function

    Public Shadows Function TryGetValue(ByVal parentTrieIndex As Integer, ByVal key As TKey, ByRef value As TValue) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.TryGetValue(parentTrieIndex, key, GetHashCode(key, MyBase._comparer), value)
    End Function

    Public Shadows Function TryGetValue(ByVal keys As TKey(), ByRef value As TValue) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.TryGetValue(-1, keys, value)
    End Function

    Public Shadows Function TryGetValue(ByVal parentTrieIndex As Integer, ByVal keys As TKey(), ByRef value As TValue) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.TryGetValue(parentTrieIndex, keys, value)
    End Function

    ''' <summary>
    ''' Never adds; -1 when the key is not found under the root.
    ''' </summary>
    Public Shadows Function TryIndexOf(ByVal key As TKey) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetEntryIndex(-1, key, GetHashCode(key, MyBase._comparer))
    End Function

    Public Shadows Function TryIndexOf(ByVal parentTrieIndex As Integer, ByVal key As TKey) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetEntryIndex(parentTrieIndex, key, GetHashCode(key, MyBase._comparer))
    End Function

    Public Shadows Function TryIndexOf(ByVal parentTrieIndex As Integer, ByVal key As TKey, hashCode As Integer) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.GetEntryIndex(parentTrieIndex, key, hashCode)
    End Function

    Public Shadows Function TryIndexOf(ByVal ParamArray keys As TKey()) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.TryIndexOf(-1, keys)
    End Function

    Public Shadows Function TryIndexOf(ByVal parentTrieIndex As Integer, ByVal ParamArray keys As TKey()) As Integer
        Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
        Return pwc.TryIndexOf(parentTrieIndex, keys)
    End Function

    Public Shadows Sub Unlink(ByVal trieIndex As Integer)
        Dim lockTaken As Boolean = False

        Try
            Monitor.Enter(Me, lockTaken)
        Finally
            If lockTaken Then
                _version = _version Or ciIgnoreComparerFlag
                MyBase.Unlink(trieIndex)
                _version = _version And Integer.MaxValue
                Monitor.Exit(Me)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Pushes a live slot onto the front of its bucket chain for the given length and skips removed
    ''' ones. Callers reset all buckets to -1 beforehand, since the slot's old NextEntryIndex is
    ''' overwritten, not unlinked.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Sub UpdateEntry(ByVal entryIndex As Integer, ByVal length As Integer)
        If _entries(entryIndex).Register <> ciInvalidEntry Then
            Dim bucketIndex As Integer = GetBucketIndex(_entries(entryIndex).HashCode, _entries(entryIndex).ParentEntryIndex, length)
            _entries(entryIndex).NextEntryIndex = _buckets(bucketIndex)
            _buckets(bucketIndex) = entryIndex
        End If
    End Sub

    ''' <summary>
    ''' Reading never adds, while assigning goes through IndexOfCore and adds a missing key before
    ''' storing. Through a full-scope link both read and store act on the target's value.
    ''' </summary>
    Public Shadows Property Value(ByVal key As TKey) As TValue
        Get
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return pwc.Value(-1, key, GetHashCode(key, MyBase._comparer))
        End Get
        Set(ByVal value As TValue)
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            pwc.Value(-1, key, GetHashCode(key, MyBase._comparer)) = value
        End Set
    End Property

    Public Shadows Property Value(ByVal parentTrieIndex As Integer, ByVal key As TKey) As TValue
        Get
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return pwc.Value(parentTrieIndex, key, GetHashCode(key, MyBase._comparer))
        End Get
        Set(ByVal value As TValue)
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            pwc.Value(parentTrieIndex, key, GetHashCode(key, MyBase._comparer)) = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning creates every missing level of the path through IndexOf.
    ''' </summary>
    Public Shadows Property Value(ByVal keys As TKey()) As TValue
        Get
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return pwc.Value(-1, keys)
        End Get
        Set(ByVal value As TValue)
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            pwc.Value(-1, keys) = value
        End Set
    End Property

    Public Shadows Property Value(ByVal parentTrieIndex As Integer, ByVal keys As TKey()) As TValue
        Get
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return pwc.Value(parentTrieIndex, keys)
        End Get
        Set(ByVal value As TValue)
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            pwc.Value(parentTrieIndex, keys) = value
        End Set
    End Property

    ''' <summary>
    ''' Index -1 reads and writes the root's own value directly; other indexes go through ValueCore,
    ''' which follows full-scope links to their target.
    ''' </summary>
    Public Shadows Property Value(ByVal trieIndex As Integer) As TValue
        Get
            If trieIndex = -1 Then Return _root.Value
            Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
            Return pwc.ValueCore(trieIndex)
        End Get
        Set(ByVal value As TValue)
            If trieIndex = -1 Then
                _root.Value = value
            Else
                Dim pwc As New PrivateWorkingCopy(Of ConcurrentTrie(Of TKey, TValue))(Me)
                pwc.ValueCore(trieIndex) = value
            End If
        End Set
    End Property
#End Region

#Region " Protected Structures "
    ''' <summary>
    ''' A per-call snapshot of the trie's arrays and counters. Being a structure, each read member
    ''' gets its own copy and iterators carry theirs along, so an enumeration keeps using the arrays
    ''' captured at its start even if a resize replaces the trie's arrays. Writes made through it,
    ''' such as value stores and link shortening, go into the captured arrays, which are the trie's
    ''' own array objects as long as no resize has happened since.
    ''' </summary>
    Protected Structure PrivateWorkingCopy(Of TConcurrentTrie As {ConcurrentTrie(Of TKey, TValue)})
        ''' <summary>
        ''' Filled by InitFields; _version shows whether the snapshot was taken while a write was
        ''' running.
        ''' </summary>
        Public _count As Integer
        Public _version As Integer
        Public _buckets As Integer()
        Public _entries As Trie(Of TKey, TValue).Entry()
        ''' <summary>
        ''' The trie itself, used for the comparer, the live root entry, the lock and the writes
        ''' that must happen under it.
        ''' </summary>
        Public ReadOnly ConcurrentTrie As TConcurrentTrie

#Region " Constructor "
        ''' <summary>
        ''' InitFields runs at once so the snapshot is ready before any member reads it.
        ''' </summary>
        Public Sub New(ByVal concurrentTrie As TConcurrentTrie)
            Me.ConcurrentTrie = concurrentTrie
            Me.InitFields()
        End Sub
#End Region

#Region " Private Instance Methods "
        ''' <summary>
        ''' Accepts an index in range of the captured array, first following a link so the caller's
        ''' variable ends up on the link's target. ParentEntryIndex OrElse FirstChildEntryIndex
        ''' converts each Integer to Boolean, so the test fails only where both are 0, the zeroed
        ''' state of a slot never filled; negative and out-of-range indexes fail as well.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function CheckParentTrieIndex(ByRef parentTrieIndex As Integer) As Boolean
            If _entries IsNot Nothing AndAlso parentTrieIndex >= 0 AndAlso parentTrieIndex < _entries.Length Then
                If _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then
                    parentTrieIndex = GetLinkedToParentTrieIndex(parentTrieIndex)
                End If
                Return _entries(parentTrieIndex).ParentEntryIndex OrElse _entries(parentTrieIndex).FirstChildEntryIndex
            End If
            Return False
        End Function

        ''' <summary>
        ''' Same test without following links, so a link entry counts as valid in its own right.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function CheckTrieIndex(ByVal trieIndex As Integer) As Boolean
            Return _entries IsNot Nothing AndAlso trieIndex >= 0 AndAlso trieIndex < _entries.Length AndAlso
(
 _entries(trieIndex).ParentEntryIndex OrElse _entries(trieIndex).FirstChildEntryIndex
)
        End Function

        ''' <summary>
        ''' Follows a link only when both top bits of FirstChildEntryIndex are set, the same
        ''' condition GetLinkedToTrieIndex requires for scope full; links with bit 30 cleared stay
        ''' on the link entry itself.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function CheckTrieIndexFullScope(ByRef trieIndex As Integer) As Boolean
            If _entries IsNot Nothing AndAlso trieIndex >= 0 AndAlso trieIndex < _entries.Length Then
                Dim local_firstChildEntryIndex As Integer = _entries(trieIndex).FirstChildEntryIndex
                If local_firstChildEntryIndex < -1 AndAlso (local_firstChildEntryIndex And &HC0000000) = &HC0000000 Then
                    trieIndex = GetLinkedToParentTrieIndex(trieIndex)
                End If
                Return _entries(trieIndex).ParentEntryIndex OrElse _entries(trieIndex).FirstChildEntryIndex
            End If
            Return False
        End Function
#End Region

#Region " Public Instance Properties "
        ''' <summary>
        ''' A negative index starts from the live root; every slot in the sibling list is counted.
        ''' </summary>
        Default Public ReadOnly Property Count(ByVal parentTrieIndex As Integer) As Integer
            Get
                Dim childCount As Integer
                Dim entryIndex As Integer = If(
 parentTrieIndex < 0,
 ConcurrentTrie._root.FirstChildEntryIndex,
 If(
  CheckParentTrieIndex(parentTrieIndex),
  _entries(parentTrieIndex).FirstChildEntryIndex,
  -1
 )
)

                While entryIndex >= 0
                    childCount += 1
                    entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                End While

                Return childCount
            End Get
        End Property

        ''' <summary>
        ''' -1 reads the live root's first child; any other index must pass CheckParentTrieIndex,
        ''' which may move it to a link's target, or -1 is returned.
        ''' </summary>
        Public ReadOnly Property FirstChildTrieIndex(ByVal parentTrieIndex As Integer) As Integer
            Get
                If parentTrieIndex <> -1 Then
                    If Not CheckParentTrieIndex(parentTrieIndex) Then Return -1
                    Return _entries(parentTrieIndex).FirstChildEntryIndex
                End If
                Return ConcurrentTrie._root.FirstChildEntryIndex
            End Get
        End Property
#End Region

#Region " Public Instance Methods "
        ''' <summary>
        ''' Finds the first child of the start, the root for negative indexes or a link's target for
        ''' links, and hands it to the chosen order's iterator, which walks that child's whole
        ''' sibling list and everything below. Other order values, and parents without children,
        ''' fall through to GetDescendantsEmpty.
        ''' </summary>
        Public Function GetDescendants(parentTrieIndex As Integer, orderMode As Enums.enumOrderMode) As IEnumerable(Of Integer)
            Dim entryIndex As Integer = If(
parentTrieIndex < 0,
ConcurrentTrie._root.FirstChildEntryIndex,
If(
 CheckParentTrieIndex(parentTrieIndex),
 _entries(parentTrieIndex).FirstChildEntryIndex,
 -1
)
)

            If entryIndex >= 0 Then
                Select Case orderMode
                    Case Enums.enumOrderMode.postOrder
                        Return GetDescendantsPostOrder(entryIndex)
                    Case Enums.enumOrderMode.preOrder
                        Return GetDescendantsPreOrder(entryIndex)
                    Case Enums.enumOrderMode.traverse
                        Return GetDescendantsTraverse(entryIndex)
                End Select
            End If

            Return GetDescendantsEmpty()
        End Function

        ''' <summary>
        ''' Hashes the key with the trie's comparer, then looks it up under parentEntryIndex.
        ''' </summary>
        Public Function GetEntryIndex(ByVal parentEntryIndex As Integer, ByVal key As TKey) As Integer
            Return GetEntryIndex(parentEntryIndex, key, Trie(Of TKey, TValue).GetHashCode(key, ConcurrentTrie._comparer))
        End Function

        ''' <summary>
        ''' Walks the bucket chain chosen by hash, parent and array length, comparing hash and
        ''' parent before calling Equals, which also receives the entry's top Register bit. A match
        ''' on a slot marked removed gives -1 instead of continuing; an empty chain or no arrays
        ''' give -1 too.
        ''' </summary>
        Public Function GetEntryIndex(ByVal parentEntryIndex As Integer, ByVal key As TKey, hashCode As Integer) As Integer
            If _entries IsNot Nothing Then
                Dim bucketIndex As Integer = GetBucketIndex(hashCode, parentEntryIndex, _entries.Length)
                Dim entryIndex As Integer = _buckets(bucketIndex)

                While entryIndex > -1
                    If _entries(entryIndex).HashCode = hashCode AndAlso
                        _entries(entryIndex).ParentEntryIndex = parentEntryIndex AndAlso
                        ConcurrentTrie.Equals(key, _entries(entryIndex).Key, _entries(entryIndex).Register And &H80000000) Then
                        Return If(_entries(entryIndex).Register <> ciInvalidEntry, entryIndex, -1)
                    End If
                    entryIndex = _entries(entryIndex).NextEntryIndex
                End While
            End If

            Return -1
        End Function

        ''' <summary>
        ''' Same start resolution as GetDescendants; the item iterators then build key paths
        ''' beginning with the first child's own path.
        ''' </summary>
        Public Function GetItems(parentTrieIndex As Integer, orderMode As Enums.enumOrderMode) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
            Dim entryIndex As Integer = If(
parentTrieIndex < 0,
ConcurrentTrie._root.FirstChildEntryIndex,
If(
 CheckParentTrieIndex(parentTrieIndex),
 _entries(parentTrieIndex).FirstChildEntryIndex,
 -1
)
)

            If entryIndex >= 0 Then
                Select Case orderMode
                    Case Enums.enumOrderMode.postOrder
                        Return GetItemsPostOrder(entryIndex)
                    Case Enums.enumOrderMode.preOrder
                        Return GetItemsPreOrder(entryIndex)
                    Case Enums.enumOrderMode.traverse
                        Return GetItemsTraverse(entryIndex)
                End Select
            End If

            Return GetItemsEmpty()
        End Function

        ''' <summary>
        ''' Resolves a link to the entry it finally points at, following chains of links and
        ''' tracking visited entries. A target out of range, a zeroed slot or a cycle makes the link
        ''' invalid. A valid chain longer than one hop is shortened; an invalid link is reset to -1
        ''' and the start index returned. parentTrieIndex must be inside the captured array.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Public Function GetLinkedToParentTrieIndex(ByVal parentTrieIndex As Integer) As Integer
            If _entries IsNot Nothing Then
                Dim visited As HashSet(Of Integer) = Nothing
                ' A link to target t is stored as -(t + 2), with bit 30 cleared for a link that is
                ' not full scope, and decoded by this expression: target 5 is stored as &HFFFFFFF9
                ' or &HBFFFFFF9, and both decode back to 5.
                Dim trieIndex As Integer = ((Not _entries(parentTrieIndex).FirstChildEntryIndex) - 1) And &HBFFFFFFF
                Dim reassign As Boolean = False
                Dim isValid As Boolean = True

                Do
                    If trieIndex < 0 OrElse trieIndex >= _entries.Length OrElse (
 _entries(trieIndex).ParentEntryIndex = 0 AndAlso
 _entries(trieIndex).FirstChildEntryIndex = 0
) Then
                        isValid = False
                        Exit Do
                    End If

                    Dim firstChildEntryIndex As Integer = _entries(trieIndex).FirstChildEntryIndex
                    If firstChildEntryIndex >= -1 Then Exit Do

                    ' The visited set is created only on a second hop, already holding the start,
                    ' so a single link costs no allocation; an index that cannot be added means
                    ' the chain loops.
                    If visited Is Nothing Then visited = New HashSet(Of Integer) From {parentTrieIndex}
                    If Not visited.Add(trieIndex) Then
                        isValid = False
                        Exit Do
                    End If

                    trieIndex = ((Not firstChildEntryIndex) - 1) And &HBFFFFFFF
                    reassign = True
                Loop

                If isValid Then
                    ' With A linking to B and B linking to C, the result is C and A is rewritten
                    ' to link straight to C, keeping A's bit 30 so its scope does not change; the
                    ' write happens under the trie's lock.
                    If reassign Then
                        SyncLock ConcurrentTrie
                            If (_entries(parentTrieIndex).FirstChildEntryIndex And &H40000000) = 0 Then
                                _entries(parentTrieIndex).FirstChildEntryIndex = ((Not trieIndex) - 1) Xor &H40000000
                            Else
                                _entries(parentTrieIndex).FirstChildEntryIndex = (Not trieIndex) - 1
                            End If
                        End SyncLock
                    End If

                    Return trieIndex
                End If

                ' A broken link becomes an entry without children again, and _linkToCount drops by
                ' one.
                If _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then
                    SyncLock ConcurrentTrie
                        _entries(parentTrieIndex).FirstChildEntryIndex = -1
                        ConcurrentTrie._linkToCount -= 1
                    End SyncLock
                End If
            End If
            Return parentTrieIndex
        End Function

        ''' <summary>
        ''' Resolves trieIndex only when it is a link: with scope full only links having both top
        ''' bits set are followed, with any other scope every link is. Anything else, out-of-range
        ''' indexes included, comes back unchanged.
        ''' </summary>
        Public Function GetLinkedToTrieIndex(ByVal trieIndex As Integer, ByVal scope As Enums.enumTrieLinkedToScope) As Integer
            If _entries IsNot Nothing AndAlso trieIndex >= 0 AndAlso trieIndex < _entries.Length AndAlso
               _entries(trieIndex).FirstChildEntryIndex < -1 AndAlso
               (scope <> Enums.enumTrieLinkedToScope.full OrElse (_entries(trieIndex).FirstChildEntryIndex And &HC0000000) = &HC0000000) Then
                Return GetLinkedToParentTrieIndex(trieIndex)
            Else
                Return trieIndex
            End If
        End Function

        ''' <summary>
        ''' Collects keys from the entry up through its parents until CheckTrieIndex fails at the
        ''' root's -1, then reverses them: c under b under a gives {a, b, c}. Nothing is returned if
        ''' any entry on the way is marked removed, and an invalid start gives an empty array.
        ''' </summary>
        Public Function GetPath(ByVal trieIndex As Integer) As TKey()
            Dim list As New List(Of TKey)

            Do While CheckTrieIndex(trieIndex)
                list.Add(_entries(trieIndex).Key)
                If _entries(trieIndex).Register = ciInvalidEntry Then Return Nothing
                trieIndex = _entries(trieIndex).ParentEntryIndex
            Loop

            list.Reverse()

            Return list.ToArray
        End Function

        ''' <summary>
        ''' Value reads and writes go through this, so a full-scope link shares its target's value
        ''' while any other link keeps its own.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function GetTrieIndexFullScope(ByVal trieIndex As Integer) As Integer
            Dim firstChildEntryIndex As Integer = _entries(trieIndex).FirstChildEntryIndex
            If firstChildEntryIndex >= -1 OrElse (firstChildEntryIndex And &HC0000000) <> &HC0000000 Then
                Return trieIndex
            Else
                Return GetLinkedToParentTrieIndex(trieIndex)
            End If
        End Function

        ''' <summary>
        ''' Adds the key with the default value when missing, since it goes through IndexOfCore; an
        ''' invalid parent falls back to the root. The condition runs first and may move
        ''' parentTrieIndex to a link's target before the If reads it.
        ''' </summary>
        Public Function GetValue(ByVal parentTrieIndex As Integer, ByVal key As TKey, hashCode As Integer, ByRef value As TValue) As Integer
            Dim trieIndex As Integer = IndexOfCore(
If(CheckParentTrieIndex(parentTrieIndex), parentTrieIndex, -1),
key,
hashCode,
False
)
            value = _entries(GetTrieIndexFullScope(trieIndex)).Value
            Return trieIndex
        End Function

        ''' <summary>
        ''' With no keys IndexOf returns the parent itself, and for -1 the root's value is reported.
        ''' </summary>
        Public Function GetValue(ByVal parentTrieIndex As Integer, ByVal keys As TKey(), ByRef value As TValue) As Integer
            Dim trieIndex As Integer = IndexOf(parentTrieIndex, keys)
            value = If(trieIndex = -1, ConcurrentTrie._root.Value, _entries(GetTrieIndexFullScope(trieIndex)).Value)
            Return trieIndex
        End Function

        ''' <summary>
        ''' A link counts as having children when its target does, because CheckParentTrieIndex
        ''' moves to the target first.
        ''' </summary>
        Public Function HasChildren(ByVal parentTrieIndex As Integer) As Boolean
            Return CheckParentTrieIndex(parentTrieIndex) AndAlso _entries(parentTrieIndex).FirstChildEntryIndex > -1
        End Function

        ''' <summary>
        ''' Walks the keys level by level, adding each missing level through IndexOfCore and
        ''' resolving links between levels, and leaves parentTrieIndex on the parent of the last
        ''' key. An invalid parent becomes -1, the root; with no keys the checked parent itself is
        ''' returned.
        ''' </summary>
        Public Function IndexOf(ByRef parentTrieIndex As Integer, ByVal ParamArray keys As TKey()) As Integer
            Dim trieIndex As Integer
            Dim length As Integer = If(keys Is Nothing, 0, keys.Length)
            Dim comparer As IEqualityComparer(Of TKey) = ConcurrentTrie._comparer

            If Not CheckParentTrieIndex(parentTrieIndex) Then parentTrieIndex = -1

            If length Then
                trieIndex = IndexOfCore(parentTrieIndex, keys(0), Trie(Of TKey, TValue).GetHashCode(keys(0), comparer), False)
                For i As Integer = 1 To length - 1
                    parentTrieIndex = GetLinkedToParentTrieIndex(trieIndex)
                    trieIndex = IndexOfCore(parentTrieIndex, keys(i), Trie(Of TKey, TValue).GetHashCode(keys(i), comparer), False)
                Next i
            Else
                trieIndex = parentTrieIndex
            End If

            Return trieIndex
        End Function

        ''' <summary>
        ''' Snapshot lookup first; only a miss goes to GetOrCreateEntry, which repeats the lookup
        ''' under the lock and allocates if needed. InitFields then refreshes the snapshot, because
        ''' the allocation may have replaced the arrays and the new index can lie past the end of
        ''' the old ones.
        ''' </summary>
        Public Function IndexOfCore(ByVal parentTrieIndex As Integer, ByVal key As TKey, hashCode As Integer, ByRef isNew As Boolean) As Integer
            ' Link resolution is skipped entirely while the trie has no links.
            If ConcurrentTrie._linkToCount Then
                If _entries IsNot Nothing AndAlso parentTrieIndex >= 0 AndAlso parentTrieIndex < _entries.Length AndAlso _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then parentTrieIndex = GetLinkedToParentTrieIndex(parentTrieIndex)
            End If

            Dim trieIndex As Integer = GetEntryIndex(parentTrieIndex, key, hashCode)

            If trieIndex = -1 Then
                trieIndex = ConcurrentTrie.GetOrCreateEntry(parentTrieIndex, key, hashCode, isNew)
                InitFields()
            End If

            Return trieIndex
        End Function

        ''' <summary>
        ''' Reads the four fields without the lock, then compares _version again: if it moved during
        ''' the reads, or is negative, everything is read again under the lock, which waits for
        ''' another writer to finish. Still negative under the lock means this thread is itself the
        ''' writer, since the monitor lets it re-enter, and that case throws.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Public Sub InitFields()
            _version = ConcurrentTrie._version
            _count = ConcurrentTrie._count
            _buckets = ConcurrentTrie._buckets
            _entries = ConcurrentTrie._entries

            If ConcurrentTrie._version <> _version OrElse _version < 0 Then
                SyncLock ConcurrentTrie
                    _version = ConcurrentTrie._version
                    _count = ConcurrentTrie._count
                    _buckets = ConcurrentTrie._buckets
                    _entries = ConcurrentTrie._entries
                    If _version < 0 Then Throw New InvalidOperationException("Invalid state of object detected.")
                End SyncLock
            End If
        End Sub

        Public ReadOnly Property Key(ByVal trieIndex As Integer) As TKey
            Get
                Return If(CheckTrieIndex(trieIndex), _entries(trieIndex).Key, Nothing)
            End Get
        End Property

        ''' <summary>
        ''' The last child's index is kept in the low 29 bits of Register, taken out with the
        ''' ciInvalidEntry mask; -1 when the parent, after following a link, has no first child.
        ''' </summary>
        Public ReadOnly Property LastChildTrieIndex(ByVal parentTrieIndex As Integer) As Integer
            Get
                If parentTrieIndex = -1 Then
                    Return If(ConcurrentTrie._root.FirstChildEntryIndex < 0, -1, ConcurrentTrie._root.Register And ciInvalidEntry)
                ElseIf CheckParentTrieIndex(parentTrieIndex) Then
                    Return If(_entries(parentTrieIndex).FirstChildEntryIndex < 0, -1, _entries(parentTrieIndex).Register And ciInvalidEntry)
                End If

                Return -1
            End Get
        End Property

        ''' <summary>
        ''' -1 both for entries directly under the root and for indexes that fail CheckTrieIndex.
        ''' </summary>
        Public ReadOnly Property ParentTrieIndex(ByVal trieIndex As Integer) As Integer
            Get
                Return If(CheckTrieIndex(trieIndex), _entries(trieIndex).ParentEntryIndex, -1)
            End Get
        End Property

        ''' <summary>
        ''' Never adds. The value is read through a full-scope link, and the removed test is
        ''' repeated after that read, so a slot removed meanwhile reports -1 even though value has
        ''' already been written.
        ''' </summary>
        Public Function TryGetValue(ByVal parentTrieIndex As Integer, ByVal key As TKey, hashCode As Integer, ByRef value As TValue) As Integer
            Dim trieIndex As Integer = GetEntryIndex(parentTrieIndex, key, hashCode)
            If trieIndex > -1 Then
                value = _entries(GetTrieIndexFullScope(trieIndex)).Value
                Return If(_entries(trieIndex).Register <> ciInvalidEntry, trieIndex, -1)
            End If
            Return -1
        End Function

        ''' <summary>
        ''' Same with a key path resolved by TryIndexOf, which does not follow links between levels.
        ''' </summary>
        Public Function TryGetValue(ByVal parentTrieIndex As Integer, ByVal keys As TKey(), ByRef value As TValue) As Integer
            Dim trieIndex As Integer = TryIndexOf(parentTrieIndex, keys)
            If trieIndex > -1 Then
                value = _entries(GetTrieIndexFullScope(trieIndex)).Value
                Return If(_entries(trieIndex).Register <> ciInvalidEntry, trieIndex, -1)
            End If
            Return -1
        End Function

        ''' <summary>
        ''' Each key is looked up under the index found for the previous one, stopping with -1 at
        ''' the first missing level; nothing is created and links are not followed. With no keys
        ''' parentTrieIndex comes back unchecked.
        ''' </summary>
        Public Function TryIndexOf(parentTrieIndex As Integer, ByVal ParamArray keys As TKey()) As Integer
            Dim length As Integer = If(keys Is Nothing, 0, keys.Length)
            Dim comparer As IEqualityComparer(Of TKey) = ConcurrentTrie._comparer

            If length Then
                For i As Integer = 0 To length - 1
                    parentTrieIndex = GetEntryIndex(parentTrieIndex, keys(i), Trie(Of TKey, TValue).GetHashCode(keys(i), comparer))
                    If parentTrieIndex = -1 Then Return -1
                Next i
            End If

            Return parentTrieIndex
        End Function

        ''' <summary>
        ''' Getting gives the default for a missing key; setting adds the key through IndexOfCore
        ''' first, then stores into the captured array at the slot reached through any full-scope
        ''' link.
        ''' </summary>
        Public Property Value(ByVal parentTrieIndex As Integer, ByVal key As TKey, hashCode As Integer) As TValue
            Get
                Dim trieIndex As Integer = GetEntryIndex(parentTrieIndex, key, hashCode)
                Return If(trieIndex <> -1, _entries(GetTrieIndexFullScope(trieIndex)).Value, Nothing)
            End Get
            Set(ByVal value As TValue)
                Dim trieIndex As Integer = GetTrieIndexFullScope(IndexOfCore(parentTrieIndex, key, hashCode, False))
                _entries(trieIndex).Value = value
            End Set
        End Property

        ''' <summary>
        ''' Getting uses TryIndexOf and never adds; setting uses IndexOf, which creates every
        ''' missing level, and stores unless the path resolves to -1, as an empty path under the
        ''' root does.
        ''' </summary>
        Public Property Value(ByVal parentTrieIndex As Integer, ByVal keys As TKey()) As TValue
            Get
                Dim trieIndex As Integer = TryIndexOf(parentTrieIndex, keys)
                Return If(trieIndex <> -1, _entries(GetTrieIndexFullScope(trieIndex)).Value, Nothing)
            End Get
            Set(ByVal value As TValue)
                Dim trieIndex As Integer = IndexOf(parentTrieIndex, keys)
                If trieIndex <> -1 Then _entries(GetTrieIndexFullScope(trieIndex)).Value = value
            End Set
        End Property

        ''' <summary>
        ''' CheckTrieIndexFullScope moves trieIndex to a full-scope link's target before the read or
        ''' write, so both act on the target's value.
        ''' </summary>
        Public Property ValueCore(ByVal trieIndex As Integer) As TValue
            Get
                'return default(TValue) in the event that the "linked tree item" has no sibblings, resulting in _root being returned as linked tree item
                Return If(CheckTrieIndexFullScope(trieIndex), _entries(trieIndex).Value, Nothing)
            End Get
            Set(ByVal value As TValue)
                If CheckTrieIndexFullScope(trieIndex) Then _entries(trieIndex).Value = value
            End Set
        End Property
#End Region

#Region " Iterators "
        ''' <summary>
        ''' Walks the sibling list below the parent, or the root's for negative indexes, skipping
        ''' slots marked removed while still following their sibling links.
        ''' </summary>
        Public Iterator Function GetChildren(ByVal parentTrieIndex As Integer) As IEnumerable(Of Integer)
            Dim entryIndex As Integer = If(
parentTrieIndex < 0,
ConcurrentTrie._root.FirstChildEntryIndex,
If(
 CheckParentTrieIndex(parentTrieIndex),
 _entries(parentTrieIndex).FirstChildEntryIndex,
 -1
)
)

            Do While entryIndex >= 0
                If _entries(entryIndex).Register <> ciInvalidEntry Then Yield entryIndex
                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
            Loop
        End Function

        ''' <summary>
        ''' Post-order without recursion: the stack holds ancestors whose children are in progress,
        ''' and descend is False right after a pop so a finished subtree is not entered again. The
        ''' whole sibling list of the start is covered: with children A (B, C) and D it yields B, C,
        ''' A, D. A removed entry is neither entered nor yielded, but its siblings still are.
        ''' </summary>
        Private Iterator Function GetDescendantsPostOrder(ByVal entryIndex As Integer) As IEnumerable(Of Integer)
            Dim stack As New Stack(Of Integer)
            Dim firstChildEntryIndex As Integer
            Dim descend As Boolean = True

            Do
                If descend Then
                    firstChildEntryIndex = If(_entries(entryIndex).Register <> ciInvalidEntry, _entries(entryIndex).FirstChildEntryIndex, -1)
                    ' A link's children come from its target; when the target has none the descent
                    ' stops here.
                    If firstChildEntryIndex < -1 Then firstChildEntryIndex = _entries(GetLinkedToParentTrieIndex(entryIndex)).FirstChildEntryIndex
                    If firstChildEntryIndex > -1 Then
                        stack.Push(entryIndex)
                        entryIndex = firstChildEntryIndex
                        Continue Do
                    End If
                End If

                If _entries(entryIndex).Register <> ciInvalidEntry Then Yield entryIndex

                Dim nextSiblingEntryIndex As Integer = _entries(entryIndex).NextSiblingEntryIndex
                If nextSiblingEntryIndex <> -1 Then
                    entryIndex = nextSiblingEntryIndex
                    descend = True
                    Continue Do
                End If

                If stack.Count Then
                    entryIndex = stack.Pop
                    descend = False
                    Continue Do
                End If

                Exit Do
            Loop
        End Function

        ''' <summary>
        ''' Pre-order: the next sibling is pushed before the first child, so the child's subtree is
        ''' popped and finished first. With A (B, C) and D it yields A, B, C, D.
        ''' </summary>
        Private Iterator Function GetDescendantsPreOrder(ByVal entryIndex As Integer) As IEnumerable(Of Integer)
            Dim nextSiblingEntryIndex As Integer
            Dim stack As New Stack(Of Integer)

            stack.Push(entryIndex)

            Do While stack.Count
                entryIndex = stack.Pop
                If entryIndex > -1 Then
                    nextSiblingEntryIndex = _entries(entryIndex).NextSiblingEntryIndex
                    If nextSiblingEntryIndex <> -1 Then stack.Push(nextSiblingEntryIndex)
                    If _entries(entryIndex).Register <> ciInvalidEntry Then
                        Yield entryIndex
                        ' After yielding a link, the target's child list is pushed in place of the
                        ' link's own.
                        If _entries(entryIndex).FirstChildEntryIndex < -1 Then entryIndex = GetLinkedToParentTrieIndex(entryIndex)
                        If _entries(entryIndex).FirstChildEntryIndex > -1 Then stack.Push(_entries(entryIndex).FirstChildEntryIndex)
                    End If
                End If
            Loop
        End Function

        ''' <summary>
        ''' Breadth-first by level: each queue item is the head of a sibling list, and the next
        ''' level's heads collect in newQueue. With A (B, C) and D it yields A, D, B, C.
        ''' </summary>
        Private Iterator Function GetDescendantsTraverse(ByVal entryIndex As Integer) As IEnumerable(Of Integer)
            Dim queue As New Queue(Of Integer)
            queue.Enqueue(entryIndex)

            Do While queue.Count
                Dim newQueue As New Queue(Of Integer)
                Do
                    entryIndex = queue.Dequeue
                    Do While entryIndex > -1
                        If _entries(entryIndex).Register <> ciInvalidEntry Then
                            Yield entryIndex
                            If _entries(entryIndex).FirstChildEntryIndex < -1 Then
                                Dim linkedToPTI As Integer = GetLinkedToParentTrieIndex(entryIndex)
                                If _entries(linkedToPTI).FirstChildEntryIndex > -1 Then newQueue.Enqueue(_entries(linkedToPTI).FirstChildEntryIndex)
                            ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then
                                newQueue.Enqueue(_entries(entryIndex).FirstChildEntryIndex)
                            End If
                        End If
                        entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                    Loop
                Loop While queue.Count
                queue = newQueue
            Loop
        End Function

        ''' <summary>
        ''' Level 0 is the root's children. The loop moves down level times by collecting
        ''' first-child heads, following links, then yields every live entry in the lists it
        ''' reached. A negative level yields the single value -1, the root's index; an empty trie or
        ''' too deep a level yields nothing.
        ''' </summary>
        Public Iterator Function GetGeneration(ByVal level As Integer) As IEnumerable(Of Integer)
            If level >= 0 Then
                Dim currentLevel As Integer
                Dim entryIndex As Integer = ConcurrentTrie._root.FirstChildEntryIndex
                Dim queue As New Queue(Of Integer)
                queue.Enqueue(entryIndex)

                Do While queue.Count
                    If currentLevel = level Then
                        Do
                            entryIndex = queue.Dequeue
                            Do While entryIndex <> -1
                                If _entries(entryIndex).Register <> ciInvalidEntry Then Yield entryIndex
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop While queue.Count
                    Else
                        Dim newQueue As New Queue(Of Integer)
                        Do
                            entryIndex = queue.Dequeue
                            Do While entryIndex > -1
                                If _entries(entryIndex).Register <> ciInvalidEntry Then
                                    Dim firstChildEntryIndex As Integer = _entries(entryIndex).FirstChildEntryIndex
                                    If firstChildEntryIndex < -1 Then
                                        firstChildEntryIndex = _entries(GetLinkedToParentTrieIndex(entryIndex)).FirstChildEntryIndex
                                        If firstChildEntryIndex >= 0 Then newQueue.Enqueue(firstChildEntryIndex)
                                    ElseIf firstChildEntryIndex > -1 Then
                                        newQueue.Enqueue(firstChildEntryIndex)
                                    End If
                                End If
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop While queue.Count
                        queue = newQueue
                        currentLevel += 1
                    End If
                Loop
            Else
                Yield -1
            End If
        End Function

        ''' <summary>
        ''' The path that a walk from entryIndex starts with. A removed starting entry still sits under
        ''' its parent, so the parent's path with an empty last key is used and its siblings still get
        ''' their paths; Nothing where the parent has no path either.
        ''' </summary>
        Private Function GetStartPath(ByVal entryIndex As Integer) As TKey()
            Dim startPath As TKey() = GetPath(entryIndex)
            If startPath Is Nothing Then
                Dim parentPath As TKey() = GetPath(_entries(entryIndex).ParentEntryIndex)
                If parentPath Is Nothing Then Return Nothing
                ' One element more than the parent path; the last stays at the default key and is
                ' overwritten as soon as the walk moves to a sibling.
                startPath = New TKey(parentPath.Length) {}
                parentPath.CopyTo(startPath, 0)
            End If
            Return startPath
        End Function

        ''' <summary>
        ''' Same walk as GetDescendantsPostOrder, carrying one reused path list: pathIndex is the
        ''' slot of the current key, descending writes the child's key one slot further, moving to a
        ''' sibling overwrites the current slot and popping steps back. Each yielded array copies
        ''' slots 0 to pathIndex, so later overwrites do not alter items already handed out.
        ''' </summary>
        Private Iterator Function GetItemsPostOrder(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
            Dim stack As New Stack(Of Integer)
            Dim startPath As TKey() = GetStartPath(entryIndex)
            If startPath Is Nothing Then Exit Function
            Dim path As New List(Of TKey)(startPath)
            Dim pathIndex As Integer = path.Count - 1
            Dim firstChildEntryIndex As Integer
            Dim descend As Boolean = True

            Do
                If descend Then
                    firstChildEntryIndex = If(_entries(entryIndex).Register <> ciInvalidEntry, _entries(entryIndex).FirstChildEntryIndex, -1)
                    If firstChildEntryIndex < -1 Then firstChildEntryIndex = _entries(GetLinkedToParentTrieIndex(entryIndex)).FirstChildEntryIndex
                    If firstChildEntryIndex > -1 Then
                        stack.Push(entryIndex)
                        entryIndex = firstChildEntryIndex
                        pathIndex += 1
                        If pathIndex = path.Count Then
                            path.Add(_entries(entryIndex).Key)
                        Else
                            path(pathIndex) = _entries(entryIndex).Key
                        End If
                        Continue Do
                    End If
                End If

                Dim items(pathIndex) As TKey
                Dim value As TValue = _entries(entryIndex).Value
                path.CopyTo(0, items, 0, pathIndex + 1)
                ' Removed slots are not yielded but still lead the walk on to their siblings.
                If _entries(entryIndex).Register <> ciInvalidEntry Then Yield New KeyValuePair(Of TKey(), TValue)(items, value)

                Dim nextSiblingEntryIndex As Integer = _entries(entryIndex).NextSiblingEntryIndex
                If nextSiblingEntryIndex <> -1 Then
                    entryIndex = nextSiblingEntryIndex
                    path(pathIndex) = _entries(entryIndex).Key
                    descend = True
                    Continue Do
                End If

                If stack.Count Then
                    entryIndex = stack.Pop
                    pathIndex -= 1
                    descend = False
                    Continue Do
                End If

                Exit Do
            Loop
        End Function

        ''' <summary>
        ''' Each stack item pairs an entry with the path slot for its key, so after a pop the key is
        ''' written at the right depth; siblings keep the depth and children get one more. Because a
        ''' child is pushed only after its parent's slot was written, the list grows by at most one
        ''' slot at a time.
        ''' </summary>
        Private Iterator Function GetItemsPreOrder(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
            Dim stack As New Stack(Of KeyValuePair(Of Integer, Integer))
            Dim startPath As TKey() = GetStartPath(entryIndex)
            If startPath Is Nothing Then Exit Function
            Dim path As New List(Of TKey)(startPath)
            Dim pathIndex As Integer

            stack.Push(New KeyValuePair(Of Integer, Integer)(entryIndex, path.Count - 1))

            Do While stack.Count
                Dim kvp As KeyValuePair(Of Integer, Integer) = stack.Pop
                Dim nextSiblingEntryIndex As Integer
                Dim items(kvp.Value) As TKey

                pathIndex = kvp.Value
                entryIndex = kvp.Key
                If entryIndex <= -1 Then Continue Do
                If pathIndex = path.Count Then
                    path.Add(_entries(entryIndex).Key)
                Else
                    path(pathIndex) = _entries(entryIndex).Key
                End If
                path.CopyTo(0, items, 0, pathIndex + 1)
                nextSiblingEntryIndex = _entries(entryIndex).NextSiblingEntryIndex
                If nextSiblingEntryIndex <> -1 Then stack.Push(New KeyValuePair(Of Integer, Integer)(nextSiblingEntryIndex, pathIndex))
                Dim value As TValue = _entries(entryIndex).Value
                If _entries(entryIndex).Register <> ciInvalidEntry Then
                    Yield New KeyValuePair(Of TKey(), TValue)(items, value)
                    If _entries(entryIndex).FirstChildEntryIndex < -1 Then entryIndex = GetLinkedToParentTrieIndex(entryIndex)
                    If _entries(entryIndex).FirstChildEntryIndex > -1 Then
                        stack.Push(New KeyValuePair(Of Integer, Integer)(_entries(entryIndex).FirstChildEntryIndex, pathIndex + 1))
                    End If
                End If
            Loop
        End Function

        ''' <summary>
        ''' Breadth-first like GetDescendantsTraverse; each path is built afresh by GetPath, which
        ''' walks from the entry up to the root.
        ''' </summary>
        Private Iterator Function GetItemsTraverse(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
            Dim queue As New Queue(Of Integer)
            queue.Enqueue(entryIndex)

            Do While queue.Count
                Dim newQueue As New Queue(Of Integer)
                Do
                    entryIndex = queue.Dequeue
                    Do While entryIndex > -1
                        ' The value is read before Register is tested, the reverse of RemoveAt,
                        ' which marks Register before it clears Key and Value; the other iterators
                        ' read keys and values in the same order.
                        Dim value As TValue = _entries(entryIndex).Value
                        If _entries(entryIndex).Register <> ciInvalidEntry Then
                            Yield New KeyValuePair(Of TKey(), TValue)(GetPath(entryIndex), value)
                            Dim firstChildEntryIndex As Integer = _entries(entryIndex).FirstChildEntryIndex
                            If firstChildEntryIndex < -1 Then
                                Dim linkedToPTI As Integer = GetLinkedToParentTrieIndex(entryIndex)
                                firstChildEntryIndex = _entries(linkedToPTI).FirstChildEntryIndex
                                If firstChildEntryIndex > -1 Then newQueue.Enqueue(firstChildEntryIndex)
                            ElseIf firstChildEntryIndex > -1 Then
                                newQueue.Enqueue(firstChildEntryIndex)
                            End If
                        End If
                        entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                    Loop
                Loop While queue.Count
                queue = newQueue
            Loop
        End Function

        ''' <summary>
        ''' Same sibling walk as GetChildren, yielding keys.
        ''' </summary>
        Public Iterator Function GetKeys(ByVal parentTrieIndex As Integer) As IEnumerable(Of TKey)
            Dim entryIndex As Integer = If(
parentTrieIndex < 0,
ConcurrentTrie._root.FirstChildEntryIndex,
If(
 CheckParentTrieIndex(parentTrieIndex),
 _entries(parentTrieIndex).FirstChildEntryIndex,
 -1
)
)

            Do While entryIndex >= 0
                Dim key As TKey = _entries(entryIndex).Key
                If _entries(entryIndex).Register <> ciInvalidEntry Then Yield key
                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
            Loop
        End Function

        ''' <summary>
        ''' Same level descent as GetGeneration, yielding key and value pairs; here a negative level
        ''' yields nothing instead of -1.
        ''' </summary>
        Public Iterator Function GetGenerationItems(ByVal level As Integer) As IEnumerable(Of KeyValuePair(Of TKey, TValue))
            If level >= 0 Then
                Dim currentLevel As Integer
                Dim entryIndex As Integer = ConcurrentTrie._root.FirstChildEntryIndex
                Dim queue As New Queue(Of Integer)
                queue.Enqueue(entryIndex)

                Do While queue.Count
                    If currentLevel = level Then
                        Do
                            entryIndex = queue.Dequeue
                            Do While entryIndex <> -1
                                Dim entry As Trie(Of TKey, TValue).Entry = _entries(entryIndex)
                                If entry.Register <> ciInvalidEntry Then Yield entry.ToKeyValuePair
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop While queue.Count
                    Else
                        Dim newQueue As New Queue(Of Integer)
                        Do
                            entryIndex = queue.Dequeue
                            Do While entryIndex <> -1
                                If _entries(entryIndex).Register <> ciInvalidEntry Then
                                    Dim firstChildEntryIndex As Integer = _entries(entryIndex).FirstChildEntryIndex
                                    If firstChildEntryIndex < -1 Then
                                        firstChildEntryIndex = _entries(GetLinkedToParentTrieIndex(entryIndex)).FirstChildEntryIndex
                                        If firstChildEntryIndex >= 0 Then newQueue.Enqueue(firstChildEntryIndex)
                                    ElseIf firstChildEntryIndex > -1 Then
                                        newQueue.Enqueue(firstChildEntryIndex)
                                    End If
                                End If
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop While queue.Count
                        queue = newQueue
                        currentLevel += 1
                    End If
                Loop
            End If
        End Function

        ''' <summary>
        ''' Keys of one level; a negative level yields nothing.
        ''' </summary>
        Public Iterator Function GetGenerationKeys(ByVal level As Integer) As IEnumerable(Of TKey)
            If level >= 0 Then
                Dim currentLevel As Integer
                Dim entryIndex As Integer = ConcurrentTrie._root.FirstChildEntryIndex
                Dim queue As New Queue(Of Integer)
                queue.Enqueue(entryIndex)

                Do While queue.Count
                    If currentLevel = level Then
                        Do
                            entryIndex = queue.Dequeue
                            Do While entryIndex <> -1
                                Dim key As TKey = _entries(entryIndex).Key
                                If _entries(entryIndex).Register <> ciInvalidEntry Then Yield key
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop While queue.Count
                    Else
                        Dim newQueue As New Queue(Of Integer)
                        Do
                            entryIndex = queue.Dequeue
                            Do While entryIndex <> -1
                                If _entries(entryIndex).Register <> ciInvalidEntry Then
                                    Dim firstChildEntryIndex As Integer = _entries(entryIndex).FirstChildEntryIndex
                                    If firstChildEntryIndex < -1 Then
                                        firstChildEntryIndex = _entries(GetLinkedToParentTrieIndex(entryIndex)).FirstChildEntryIndex
                                        If firstChildEntryIndex >= 0 Then newQueue.Enqueue(firstChildEntryIndex)
                                    ElseIf firstChildEntryIndex > -1 Then
                                        newQueue.Enqueue(firstChildEntryIndex)
                                    End If
                                End If
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop While queue.Count
                        queue = newQueue
                        currentLevel += 1
                    End If
                Loop
            End If
        End Function

        ''' <summary>
        ''' Children of the parent as hash, key and value triples taken from the entry variable read
        ''' once per step.
        ''' </summary>
        Public Iterator Function GetHashCodeKeyValueTuple(ByVal parentTrieIndex As Integer) As IEnumerable(Of ValueTuple(Of Integer, TKey, TValue))
            Dim entryIndex As Integer = If(
parentTrieIndex < 0,
ConcurrentTrie._root.FirstChildEntryIndex,
If(
 CheckParentTrieIndex(parentTrieIndex),
 _entries(parentTrieIndex).FirstChildEntryIndex,
 -1
)
)

            Do While entryIndex >= 0
                Dim entry As Trie(Of TKey, TValue).Entry = _entries(entryIndex)
                If entry.Register <> ciInvalidEntry Then
                    Yield New ValueTuple(Of Integer, TKey, TValue)(entry.HashCode, entry.Key, entry.Value)
                End If
                entryIndex = entry.NextSiblingEntryIndex
            Loop
        End Function

        Public Iterator Function GetItems(ByVal parentTrieIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey, TValue))
            Dim entryIndex As Integer = If(
parentTrieIndex < 0,
ConcurrentTrie._root.FirstChildEntryIndex,
If(
 CheckParentTrieIndex(parentTrieIndex),
 _entries(parentTrieIndex).FirstChildEntryIndex,
 -1
)
)

            Do While entryIndex >= 0
                Dim entry As Trie(Of TKey, TValue).Entry = _entries(entryIndex)
                If entry.Register <> ciInvalidEntry Then
                    Yield entry.ToKeyValuePair
                End If
                entryIndex = entry.NextSiblingEntryIndex
            Loop
        End Function

        Public Iterator Function GetValues(ByVal parentTrieIndex As Integer) As IEnumerable(Of TValue)
            Dim entryIndex As Integer = If(
parentTrieIndex < 0,
ConcurrentTrie._root.FirstChildEntryIndex,
If(
 CheckParentTrieIndex(parentTrieIndex),
 _entries(parentTrieIndex).FirstChildEntryIndex,
 -1
)
)

            Do While entryIndex >= 0
                Dim value As TValue = _entries(entryIndex).Value
                If _entries(entryIndex).Register <> ciInvalidEntry Then Yield value
                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
            Loop
        End Function

        ''' <summary>
        ''' Values of one level; a negative level yields nothing.
        ''' </summary>
        Public Iterator Function GetGenerationValues(ByVal level As Integer) As IEnumerable(Of TValue)
            If level >= 0 Then
                Dim currentLevel As Integer
                Dim entryIndex As Integer = ConcurrentTrie._root.FirstChildEntryIndex
                Dim queue As New Queue(Of Integer)
                queue.Enqueue(entryIndex)

                Do While queue.Count
                    If currentLevel = level Then
                        Do
                            entryIndex = queue.Dequeue
                            Do While entryIndex <> -1
                                Dim value As TValue = _entries(entryIndex).Value
                                If _entries(entryIndex).Register <> ciInvalidEntry Then Yield value
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop While queue.Count
                    Else
                        Dim newQueue As New Queue(Of Integer)
                        Do
                            entryIndex = queue.Dequeue
                            Do While entryIndex <> -1
                                If _entries(entryIndex).Register <> ciInvalidEntry Then
                                    Dim firstChildEntryIndex As Integer = _entries(entryIndex).FirstChildEntryIndex
                                    If firstChildEntryIndex < -1 Then
                                        firstChildEntryIndex = _entries(GetLinkedToParentTrieIndex(entryIndex)).FirstChildEntryIndex
                                        If firstChildEntryIndex >= 0 Then newQueue.Enqueue(firstChildEntryIndex)
                                    ElseIf firstChildEntryIndex > -1 Then
                                        newQueue.Enqueue(firstChildEntryIndex)
                                    End If
                                End If
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                            Loop
                        Loop While queue.Count
                        queue = newQueue
                        currentLevel += 1
                    End If
                Loop
            End If
        End Function
#End Region

    End Structure
#End Region

End Class

End Namespace
