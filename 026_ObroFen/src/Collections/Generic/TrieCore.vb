' Keeps a tree of keyed nodes in two parallel arrays: _entries holds each node as an Entry
' structure addressed by its slot index (its trieIndex), and _buckets heads hash chains keyed by
' the pair of parent index and key hash, so finding a child takes one hash probe instead of a scan
' of its siblings. Each entry also carries parent, first-child, sibling and last-child indexes,
' which the enumerators walk, while the root is a separate Entry addressed as -1. Removed slots
' form a free list that later inserts reuse, and the arrays grow through Resize along a fixed
' table of lengths, rehashing every live entry. A leaf can instead hold a link to another entry,
' encoded as a FirstChildEntryIndex below -1, so lookups, walks and, for full-scope links, value
' access go to the target. Derived classes supply CreateInstance for copying and may override
' CreateEntryCore and CreateEntrySupported to change how entries are created.
Imports System.Runtime.CompilerServices

Namespace Collections.Generic
    ''' <summary>
    ''' Methods take -1 as the root's index; other indexes are slots of _entries and are valid only
    ''' while the slot is live, which CheckTrieIndex tests by requiring ParentEntryIndex or
    ''' FirstChildEntryIndex to be non-zero, a test that a freed, all-default slot fails.
    ''' </summary>
    Public MustInherit Class TrieCore(Of TKey, TValue)
#Region "Constants"
        ''' <summary>
        ''' Bits 31 and 30. A link stored in FirstChildEntryIndex has both bits set when it is full
        ''' scope, so value reads and writes follow it too; a children-only link has bit 30 cleared
        ''' and bit 31 still set, so it stays below -1. Example: target 5 stored full scope is (Not
        ''' 5) - 1 = -7, which is &amp;HFFFFFFF9 with both bits set.
        ''' </summary>
        Protected Const ciFullScope As Integer = &HC0000000
        ''' <summary>
        ''' Bit 30 of a stored link. LinkTo and GetLinkedToParentTrieIndex clear it with Xor to mark
        ''' a children-only link, and tests of it tell the two scopes apart.
        ''' </summary>
        Protected Const ciScopeFlag As Integer = &H40000000
        ''' <summary>
        ''' Decoding a link computes ((Not stored) - 1) And this mask, which clears bit 30 so both
        ''' scopes give the same target. Example: target 5 stored children-only is &amp;HBFFFFFF9;
        ''' Not gives &amp;H40000006, minus 1 gives &amp;H40000005, and the mask leaves 5.
        ''' </summary>
        Protected Const ciLinkedToMask As Integer = &HBFFFFFFF
        ''' <summary>
        ''' Bit 31 of Register. When set on an entry, GetEntryIndex compares that entry's key with
        ''' the key's own Equals instead of _comparer.
        ''' </summary>
        Protected Const ciIgnoreComparerFlag As Integer = &H80000000
        ''' <summary>
        ''' Bit 29 of a parent's Register: each child created later gets only the ignore flag, so
        ''' the setting stops one generation down.
        ''' </summary>
        Protected Const ciIgnoreComparerInheritanceChildrenOnly As Integer = &H20000000
        ''' <summary>
        ''' Bit 30 of a parent's Register: each child created later gets all three flag bits, so the
        ''' setting carries on through every generation created beneath it.
        ''' </summary>
        Protected Const ciIgnoreComparerInheritanceDescendants As Integer = &H40000000
        ''' <summary>
        ''' Both inheritance bits; the Entry constructor selects on this part of the parent's
        ''' Register, and with both set the child gets the full mask just as with descendants.
        ''' </summary>
        Protected Const ciIgnoreComparerInheritanceMask As Integer = &H60000000
        ''' <summary>
        ''' The three flag bits of Register. Every rewrite of the last-child index ANDs with this
        ''' mask first, so the flags survive inserts, moves and removals.
        ''' </summary>
        Protected Const ciIgnoreComparerMask As Integer = &HE0000000
        ''' <summary>
        ''' The low 29 bits of Register hold the index of the last child, read by LastChildTrieIndex
        ''' and by the Entry constructor when it appends a child.
        ''' </summary>
        Protected Const ciLastChildEntryIndexMask As Integer = &H1FFFFFFF
#End Region
#Region "Members"
        ''' <summary>
        ''' Multiplier in GetBucketIndex. With the hash widened to an unsigned value below 2^32 the
        ''' product stays near 3.09E18, under Long.MaxValue, so adding the unsigned parent index
        ''' cannot overflow before the Mod.
        ''' </summary>
        Protected Const clPreHashCodeMultiplier As Long = 718678369
        ''' <summary>
        ''' Hash that GetHashCode gives a Nothing key, without calling the comparer or the key.
        ''' </summary>
        Protected Const _nullHashCode As Integer = 371857150
        ''' <summary>
        ''' Heads of the hash chains: each slot holds the index of the first entry of that bucket,
        ''' or -1 when empty, and the chain continues through Entry.NextEntryIndex. Every place here
        ''' that allocates it allocates _entries with the same length.
        ''' </summary>
        Protected _buckets As Integer()
        ''' <summary>
        ''' Optional key comparer. When Nothing, keys use their own Equals and GetHashCode; entries
        ''' carrying the ignore flag use their own Equals but are still hashed through this
        ''' comparer.
        ''' </summary>
        Protected ReadOnly _comparer As IEqualityComparer(Of TKey)
        ''' <summary>
        ''' Number of live entries. While the free list is empty it is also the slot the next new
        ''' entry takes, and reaching the array length triggers Resize.
        ''' </summary>
        Protected _count As Integer = 0
        ''' <summary>
        ''' Read once at construction: the base CreateEntrySupported returns this very field, still
        ''' False while its initializer runs, so only an override can make IndexOfCore route new
        ''' entries through CreateEntryCore.
        ''' </summary>
        Protected ReadOnly _createEntrySupported As Boolean = CreateEntrySupported
        ''' <summary>
        ''' Value copied into each new entry. The Value getters return Nothing, the type's default,
        ''' for a missing key, not this value.
        ''' </summary>
        Protected ReadOnly _defaultValue As TValue
        ''' <summary>
        ''' Node storage. An entry keeps its slot for as long as it lives, across Resize, Capacity
        ''' growth and moves, so parent, child and sibling fields can hold plain indexes. Nothing
        ''' until the first insert or until a capacity is given.
        ''' </summary>
        Protected _entries As Entry()
        ''' <summary>
        ''' Number of entries whose FirstChildEntryIndex holds a link. While it is 0, IndexOfCore
        ''' skips link resolution and RemoveAt skips UnlinkLinksTo.
        ''' </summary>
        Protected _linkToCount As Integer = 0
        ''' <summary>
        ''' Upper bound of the arrays sized from a constructor capacity; 0 means none was given, so
        ''' Clear releases the arrays instead of reallocating them, and Copy passes no capacity on.
        ''' </summary>
        Protected ReadOnly _minBucketsIndex As Integer = 0
        ''' <summary>
        ''' Head of the list of freed slots, chained through their NextEntryIndex; -1 when no slot
        ''' is free. Inserts take from here before appending at _count.
        ''' </summary>
        Protected _nextFreeEntryIndex As Integer = -1
        ''' <summary>
        ''' The root node, addressed as -1 and not stored in _entries. It holds the first child, the
        ''' last child and inheritance flags in Register, and a value of its own.
        ''' </summary>
        Protected _root As Entry
#End Region
#Region "Methods"
        ''' <summary>
        ''' Leaves both arrays Nothing; the first insert creates them through Resize.
        ''' </summary>
        Protected Sub New()
            ' -1 marks no child and no sibling; the default 0 would point at entry 0 and make the
            ' root look as if it had a child.
            _root.FirstChildEntryIndex = -1
            _root.NextSiblingEntryIndex = -1
            _root.PreviousSiblingEntryIndex = -1
        End Sub
        Protected Sub New(ByVal capacity As Integer)
            _root.FirstChildEntryIndex = -1
            _root.NextSiblingEntryIndex = -1
            _root.PreviousSiblingEntryIndex = -1
            ' Both arrays get NearestBucketSize(capacity) slots; the upper bound is kept in the
            ' read-only field for Clear and Copy.
            _minBucketsIndex = Common.CommonFunctions.NearestBucketSize(capacity) - 1
            _buckets = New Int32(_minBucketsIndex) {}
            ' Lookups stop a chain at -1, so every bucket must read -1 before any entry is added;
            ' Resize writes -1 explicitly for its first arrays.
            Common.CommonFunctions.MemSet(_buckets, 255)
            _entries = New Entry(_minBucketsIndex) {}
        End Sub
        ''' <summary>
        ''' Sized constructor; the comparer is stored after the shared sizing constructor has
        ''' allocated the arrays.
        ''' </summary>
        Public Sub New(ByVal capacity As Integer, ByVal comparer As IEqualityComparer(Of TKey))
            Me.New(capacity)
            _comparer = comparer
        End Sub
        ''' <summary>
        ''' Test constructor.
        ''' for NUnit tests only. LongRunning tests!
        ''' </summary>
        Protected Sub New(ByVal comparer As IEqualityComparer(Of TKey))
            ' Unlike the sizing constructors this one allocates nothing, so _minBucketsIndex stays
            ' 0 and Clear later drops the arrays.
            _root.FirstChildEntryIndex = -1
            _root.NextSiblingEntryIndex = -1
            _root.PreviousSiblingEntryIndex = -1
            _comparer = comparer
        End Sub
        ''' <summary>
        ''' A capacity of Nothing leaves the arrays unallocated and _minBucketsIndex at 0, so Clear
        ''' later drops the arrays instead of restoring a size.
        ''' </summary>
        Protected Sub New(ByVal defaultValue As TValue, ByVal capacity As Integer?, ByVal comparer As IEqualityComparer(Of TKey))
            _root.FirstChildEntryIndex = -1
            _root.NextSiblingEntryIndex = -1
            _root.PreviousSiblingEntryIndex = -1
            If capacity.HasValue Then
                _minBucketsIndex = Common.CommonFunctions.NearestBucketSize(capacity.Value) - 1
                _buckets = New Int32(_minBucketsIndex) {}
                Common.CommonFunctions.MemSet(_buckets, 255)
                _entries = New Entry(_minBucketsIndex) {}
            End If
            _comparer = comparer
            ' Every entry created afterwards starts with this value.
            _defaultValue = defaultValue
        End Sub
        ''' <summary>
        ''' Reads as the entries' length, 0 before allocation. Setting it never shrinks the arrays:
        ''' a value at or below the current length is ignored.
        ''' </summary>
        Protected Property Capacity As Integer
            Get
                Return If(_entries Is Nothing, 0, _entries.Length)
            End Get
            Set(ByVal value As Integer)
                If _entries Is Nothing Then
                    ' The value becomes an upper bound here, so both arrays get
                    ' NearestBucketSize(value) slots.
                    value = Common.CommonFunctions.NearestBucketSize(value) - 1
                    _buckets = New Int32(value) {}
                    Common.CommonFunctions.MemSet(_buckets, 255)
                    _entries = New Entry(value) {}
                ElseIf _entries.Length < value Then
                    value = Common.CommonFunctions.NearestBucketSize(value)
                    _buckets = New Int32(value - 1) {}
                    ' The old chains are discarded; bucket positions depend on the length, so they
                    ' are rebuilt below from each entry's stored hash and parent.
                    Common.CommonFunctions.MemSet(_buckets, 255)
                    Dim n As Entry() = New Entry(value - 1) {}
                    ' Entries keep their slots, so parent, child, sibling and free-list fields
                    ' need no change.
                    Array.Copy(_entries, n, _entries.Length)
                    _entries = n
                    ' Relinks every live entry. Removed slots can sit below _count and live entries
                    ' above it, so each slot is tested, and free slots keep their free-list link.
                    If _count <> 0 Then
                        For j As Int32 = 0 To value - 1
                            If CheckTrieIndex(j) Then UpdateEntry(j, value)
                        Next j
                    End If
                End If
            End Set
        End Property
        ''' <summary>
        ''' Classifies the children of a node, following a link of either scope to the target's
        ''' children; any negative index means the root and an invalid one gives zero.
        ''' </summary>
        Default Protected ReadOnly Property Cardinality(ByVal parentTrieIndex As Integer) As Common.Enums.enumCardinality
            Get
                Dim childTrieIndex As Integer = If((parentTrieIndex < 0),
                                            _root.FirstChildEntryIndex,
                                            If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex,
                                            -1))
                ' Exactly one child when the first child has no next sibling.
                Return If((childTrieIndex = -1), Common.Enums.enumCardinality.zero,
                                         If((_entries(childTrieIndex).NextSiblingEntryIndex = -1), Common.Enums.enumCardinality.one, Common.Enums.enumCardinality.multi))
            End Get
        End Property
        ''' <summary>
        ''' Validates a node used as a parent and, through ByRef, replaces a linked index with the
        ''' final target of its link, whatever the scope, so callers then work on the target's
        ''' children. A broken link is cleared and the index is kept. Returns False for out-of-range
        ''' indexes, freed slots or an empty trie.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function CheckParentTrieIndex(ByRef parentTrieIndex As Integer) As Boolean
            ' _count is tested first; while it is non-zero the arrays exist.
            If _count <> 0 AndAlso parentTrieIndex >= 0 AndAlso parentTrieIndex < _entries.Length Then
                If _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then parentTrieIndex = GetLinkedToParentTrieIndex(parentTrieIndex)
                ' A freed slot has both fields 0, while a new entry starts with
                ' FirstChildEntryIndex -1, so the pair of zeros is what identifies free slots.
                Return (_entries(parentTrieIndex).ParentEntryIndex <> 0 OrElse _entries(parentTrieIndex).FirstChildEntryIndex <> 0)
            End If
            Return False
        End Function
        ''' <summary>
        ''' Tests that an index is a live entry without following links; -1, out-of-range indexes
        ''' and freed slots give False.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function CheckTrieIndex(ByVal trieIndex As Integer) As Boolean
            Return (_count <> 0 AndAlso
            trieIndex >= 0 AndAlso trieIndex < _entries.Length AndAlso
            (_entries(trieIndex).ParentEntryIndex <> 0 OrElse _entries(trieIndex).FirstChildEntryIndex <> 0))
        End Function
        ''' <summary>
        ''' Like CheckParentTrieIndex, but only a full-scope link replaces the index, so value
        ''' access lands on the target while children-only links leave the index unchanged.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function CheckTrieIndexFullScope(ByRef trieIndex As Integer) As Boolean
            If _count <> 0 AndAlso trieIndex >= 0 AndAlso trieIndex < _entries.Length Then
                Dim firstChildEntryIndex As Integer = _entries(trieIndex).FirstChildEntryIndex
                If firstChildEntryIndex < -1 AndAlso (firstChildEntryIndex And ciFullScope) = ciFullScope Then trieIndex = GetLinkedToParentTrieIndex(trieIndex)
                Return (_entries(trieIndex).ParentEntryIndex <> 0 OrElse _entries(trieIndex).FirstChildEntryIndex <> 0)
            End If
            Return False
        End Function
        ''' <summary>Adds the specified key and returns the trieIndex on new insertion.</summary>
        ''' <param name="key">The key of the key/value pair to be added to the key chain.</param>
        ''' <returns>The trieIndex of the created node.</returns>
        Protected Function CreateEntry(ByVal parentTrieIndex As Integer, ByVal key As TKey) As Integer
            ' Appends a child without first searching for an existing child with the same key;
            ' IndexOfCore does that search. The first insert allocates length-3 arrays through
            ' Resize.
            Dim length As Integer = If((_entries Is Nothing), Resize(), _entries.Length)
            Dim keyHashCode As Int32 = GetHashCode(key, _comparer)
            Return CreateEntryCore(parentTrieIndex, key, keyHashCode, length, GetBucketIndex(keyHashCode, parentTrieIndex, length))
        End Function
        ''' <summary>
        ''' The given hash must equal what GetHashCode(key) returns, or later lookups, which hash
        ''' the key again, will probe another bucket.
        ''' </summary>
        Protected Function CreateEntry(ByVal parentTrieIndex As Integer, ByVal key As TKey, ByVal hashCode As Integer) As Integer
            Dim length As Integer = If((_entries Is Nothing), Resize(), _entries.Length)
            Return CreateEntryCore(parentTrieIndex, key, hashCode, length, GetBucketIndex(hashCode, parentTrieIndex, length))
        End Function
        ''' <summary>
        ''' Takes a free slot if any, else the slot at _count, growing the arrays when they are
        ''' full. The new entry goes to the head of its bucket chain and becomes the parent's last
        ''' child. bucketIndex must have been computed for length.
        ''' </summary>
        Protected Overridable Function CreateEntryCore(ByVal parentTrieIndex As Integer, ByVal key As TKey, ByVal hashCode As Integer, ByVal length As Integer, ByVal bucketIndex As Integer) As Integer
            Dim itemIndex As Integer
            ' A reused slot lies inside the current arrays, so the bucket computed for length
            ' still holds.
            If _nextFreeEntryIndex > -1 Then
                itemIndex = _nextFreeEntryIndex
                _nextFreeEntryIndex = _entries(itemIndex).NextEntryIndex
            Else
                itemIndex = _count
                ' The arrays are full: Resize rehashes everything to a new length, and the new
                ' entry's bucket must be recomputed for it. Example: with 3 entries in length 3,
                ' Resize returns 7 and the bucket is taken Mod 7.
                If length = _count Then bucketIndex = GetBucketIndex(hashCode, parentTrieIndex, Resize())
            End If
            ' The constructor wires the entry into its parent's child list and takes the current
            ' chain head as its NextEntryIndex, so it must run before the bucket head is
            ' overwritten.
            _entries(itemIndex) = New Entry(Me, parentTrieIndex, itemIndex, hashCode, key, _defaultValue, _buckets(bucketIndex))
            _buckets(bucketIndex) = itemIndex
            _count += 1
            Return itemIndex
        End Function
        ''' <summary>
        ''' Overridable switch copied into _createEntrySupported; an override returning True makes
        ''' IndexOfCore call CreateEntryCore instead of its inline copy of the same steps.
        ''' </summary>
        Protected Overridable ReadOnly Property CreateEntrySupported As Boolean
            Get
                Return _createEntrySupported
            End Get
        End Property
        ''' <summary>
        ''' Restores the state right after construction: arrays at the constructor's capacity, or
        ''' none, and no entries, links or free slots.
        ''' </summary>
        Protected Sub Clear()
            If _minBucketsIndex <> 0 Then
                _buckets = New Int32(_minBucketsIndex) {}
                Common.CommonFunctions.MemSet(_buckets, 255)
                _entries = New Entry(_minBucketsIndex) {}
            Else
                _entries = Nothing
                _buckets = Nothing
            End If
            _count = 0
            _linkToCount = 0
            _nextFreeEntryIndex = -1
            ' A fresh root also drops the root's value and its inheritance flags.
            _root = New Entry() With {.FirstChildEntryIndex = -1, .NextSiblingEntryIndex = -1, .PreviousSiblingEntryIndex = -1}
        End Sub
        ''' <summary>
        ''' Removes all children of a node with their subtrees, or everything when the index is
        ''' negative.
        ''' </summary>
        Protected Sub Clear(ByVal parentTrieIndex As Integer)
            If parentTrieIndex < 0 Then
                Clear()
            Else
                ' A linked node resolves to its target here, so the target's children are the ones
                ' removed.
                If CheckParentTrieIndex(parentTrieIndex) Then
                    Do
                        ' Re-read on each pass: RemoveAt detaches the removed child, which moves
                        ' the parent's first child on to the next sibling until it reaches -1.
                        Dim childTrieIndex As Integer = _entries(parentTrieIndex).FirstChildEntryIndex
                        If childTrieIndex = -1 Then Exit Do
                        RemoveAt(childTrieIndex)
                    Loop
                End If
            End If
        End Sub
        ''' <returns>Returns a copy of the trie.</returns>
        Protected Function Copy() As TrieCore(Of TKey, TValue)
            ' Creates an empty instance of the same derived type with the same default value,
            ' comparer and starting capacity, then fills it by copying the arrays.
            Dim newCapacity As Integer? = Nothing
            If _minBucketsIndex <> 0 Then newCapacity = _minBucketsIndex + 1
            Return Me.CopyTo(CreateInstance(_defaultValue, newCapacity, _comparer))
        End Function
        ''' <summary>
        ''' Copies, then passes each value through fnCopyValue once, for example to clone
        ''' reference-type values that a plain copy would share.
        ''' </summary>
        Protected Function Copy(ByVal fnCopyValue As Func(Of TValue, TValue)) As TrieCore(Of TKey, TValue)
            Return UpdateValues(Copy(), fnCopyValue)
        End Function
        ''' <returns>Returns a copy of the trie.</returns>
        Protected Function Copy(ByVal fnCopyValue As Func(Of Integer, TValue, TValue)) As TrieCore(Of TKey, TValue)
            ' The function also receives each entry's index, and -1 for the root.
            Return UpdateValues(Copy(), fnCopyValue)
        End Function
        ''' <summary>
        ''' Copies this trie's storage into trie and returns it. Slots are identical in both, so
        ''' trieIndex values from one are valid in the other.
        ''' </summary>
        Protected Function CopyTo(Of TTrie As TrieCore(Of TKey, TValue))(ByVal trie As TTrie) As TTrie
            If _entries IsNot Nothing Then
                ' The two arrays are allocated with one length, so the buckets' length serves for
                ' the entries as well.
                Dim length As Integer = _buckets.Length
                trie._buckets = New Int32(length - 1) {}
                Array.Copy(_buckets, trie._buckets, length)
                trie._entries = New Entry(length - 1) {}
                ' Array.Copy copies the Entry structures, but keys and values of reference types
                ' are then shared by both tries.
                Array.Copy(_entries, trie._entries, length)
            End If
            trie._count = _count
            trie._linkToCount = _linkToCount
            trie._nextFreeEntryIndex = _nextFreeEntryIndex
            ' The root is a structure, so assignment copies it with its first child, last child,
            ' flags and value.
            trie._root = _root
            Return trie
        End Function
        Protected ReadOnly Property Count As Integer
            Get
                Return _count
            End Get
        End Property
        ''' <summary>
        ''' Counts the children of a node by walking its sibling list; a linked node counts its
        ''' target's children, any negative index counts the root's, and an invalid index counts 0.
        ''' Cost grows with the number of children.
        ''' </summary>
        Protected ReadOnly Property Count(ByVal parentTrieIndex As Integer) As Integer
            Get
                Dim childCount As Integer
                Dim childTrieIndex As Integer = If((parentTrieIndex < 0),
                                            _root.FirstChildEntryIndex,
                                            If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex,
                                            -1))
                Do While childTrieIndex >= 0
                    childCount += 1
                    childTrieIndex = _entries(childTrieIndex).NextSiblingEntryIndex
                Loop
                Return childCount
            End Get
        End Property
        ''' <summary>
        ''' ignoreComparer is bit 31 of the stored entry's Register, taken by GetEntryIndex;
        ''' non-zero, or no comparer at all, switches to the keys' own Equals.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function Equals(ByVal x As TKey, ByVal y As TKey, ByVal ignoreComparer As Integer) As Boolean
            If ignoreComparer = 0 AndAlso _comparer IsNot Nothing Then
                Return _comparer.Equals(x, y)
            Else
                ' Fallback: a non-Nothing x decides by x.Equals(y); a Nothing x matches a Nothing
                ' y, or a y whose Equals(Nothing) returns True.
                Return If(x IsNot Nothing, x.Equals(y), y Is Nothing OrElse y.Equals(Nothing))
            End If
        End Function
        ''' <summary>
        ''' Only -1 means the root; any other negative index fails CheckParentTrieIndex and gives
        ''' -1. A linked node gives its target's first child.
        ''' </summary>
        Protected ReadOnly Property FirstChildTrieIndex(ByVal parentTrieIndex As Integer) As Integer
            Get
                If parentTrieIndex <> -1 Then
                    Return If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1)
                Else
                    Return _root.FirstChildEntryIndex
                End If
            End Get
        End Property
        ''' <summary>
        ''' Removes an entry from the hash chain of bucketIndex, which must be the bucket of its
        ''' current hash and parent at the current length, and optionally detaches it from its
        ''' parent's child list. The slot itself is not cleared.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Sub Free(ByVal entryIndex As Integer, ByVal bucketIndex As Integer, ByVal includeRelationships As Boolean)
            Dim previousItemIndex As Integer = GetPreviousEntryIndex(bucketIndex, entryIndex)
            ' -1 from GetPreviousEntryIndex means the entry is the chain head, so the bucket
            ' itself moves on to the next entry.
            If previousItemIndex = -1 Then
                _buckets(bucketIndex) = _entries(entryIndex).NextEntryIndex
            Else
                _entries(previousItemIndex).NextEntryIndex = _entries(entryIndex).NextEntryIndex
            End If
            If includeRelationships Then FreeRelationships(entryIndex)
        End Sub
        ''' <summary>
        ''' Removes an entry from its parent's sibling list, updating its neighbours, the parent's
        ''' first child and, when needed, the parent's last child. The entry's own fields are left
        ''' as they were.
        ''' </summary>
        Protected Sub FreeRelationships(ByVal entryIndex As Integer)
            Dim previousSiblingEntryIndex As Integer = _entries(entryIndex).PreviousSiblingEntryIndex
            Dim nextSiblingEntryIndex As Integer = _entries(entryIndex).NextSiblingEntryIndex
            Dim parentEntryIndex As Integer = _entries(entryIndex).ParentEntryIndex
            ' With no previous sibling the entry was the first child, so the parent, or the root
            ' for -1, now starts at the next sibling.
            If previousSiblingEntryIndex <> -1 Then
                _entries(previousSiblingEntryIndex).NextSiblingEntryIndex = nextSiblingEntryIndex
            ElseIf parentEntryIndex = -1 Then
                _root.FirstChildEntryIndex = nextSiblingEntryIndex
            Else
                _entries(parentEntryIndex).FirstChildEntryIndex = nextSiblingEntryIndex
            End If
            If nextSiblingEntryIndex <> -1 Then
                _entries(nextSiblingEntryIndex).PreviousSiblingEntryIndex = previousSiblingEntryIndex
            ElseIf previousSiblingEntryIndex <> -1 Then
                If parentEntryIndex = -1 Then
                    _root.Register = (_root.Register And ciIgnoreComparerMask) Or previousSiblingEntryIndex
                Else
                    _entries(parentEntryIndex).Register = (_entries(parentEntryIndex).Register And ciIgnoreComparerMask) Or previousSiblingEntryIndex
                End If
            End If
        End Sub
        ''' <summary>
        ''' Picks the bucket from both the key hash and the parent index, each widened to unsigned,
        ''' so one table serves all parents. Example: hash 1 under the root (parent -1) with length
        ''' 3: 718678369 + 4294967295 = 5013645664, and Mod 3 gives bucket 1.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Shared Function GetBucketIndex(ByVal hashCode As Int32, ByVal parentTrieIndex As Integer, ByVal length As Integer) As Integer
            Return CInt((clPreHashCodeMultiplier * (hashCode And &HFFFFFFFFL) + (parentTrieIndex And &HFFFFFFFFL)) Mod length)
        End Function
        ''' <summary>
        ''' Gives the same result as the other overload when preHashCode comes from
        ''' GetPreHashCode(hashCode), so a caller can multiply once and reuse the product for
        ''' several parents or lengths.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Shared Function GetBucketIndex(ByVal preHashCode As Long, ByVal parentTrieIndex As Integer, ByVal length As Integer) As Integer
            Return CInt((preHashCode + (parentTrieIndex And &HFFFFFFFFL)) Mod length)
        End Function
        ''' <summary>
        ''' Starts at the first child of the node, following a link of either scope, so the node
        ''' itself is not returned; a node without children, an invalid index or an unknown order
        ''' mode gives an empty sequence.
        ''' </summary>
        Protected Function GetDescendants(ByVal parentTrieIndex As Integer, ByVal orderMode As Common.Enums.enumOrderMode) As IEnumerable(Of Int32)
            Dim entryIndex As Integer = If(
                parentTrieIndex < 0,
                _root.FirstChildEntryIndex,
                If(
                    CheckParentTrieIndex(parentTrieIndex),
                    _entries(parentTrieIndex).FirstChildEntryIndex,
                    -1))
            If entryIndex >= 0 Then
                Select Case orderMode
                    Case Common.Enums.enumOrderMode.postOrder : Return GetDescendantsPostOrder(entryIndex)
                    Case Common.Enums.enumOrderMode.preOrder : Return GetDescendantsPreOrder(entryIndex)
                    Case Common.Enums.enumOrderMode.traverse : Return GetDescendantsTraverse(entryIndex)
                End Select
            End If
            Return GetDescendantsEmpty()
        End Function
        ''' <summary>
        ''' Walks one bucket chain and returns the first entry whose stored hash, parent and key all
        ''' match, or -1. Hash and parent are compared first as cheap filters before the Equals
        ''' call; an unallocated trie gives -1.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function GetEntryIndex(ByVal key As TKey, ByVal hashCode As Integer, ByVal bucketIndex As Integer, ByVal parentEntryIndex As Integer) As Integer
            If _entries IsNot Nothing Then
                Dim entryIndex As Integer = _buckets(bucketIndex)
                Do While entryIndex <> -1
                    If _entries(entryIndex).HashCode = hashCode AndAlso
                    _entries(entryIndex).ParentEntryIndex = parentEntryIndex AndAlso
                    Equals(key, _entries(entryIndex).Key, _entries(entryIndex).Register And ciIgnoreComparerFlag) Then
                        Return entryIndex
                    End If
                    entryIndex = _entries(entryIndex).NextEntryIndex
                Loop
            End If
            Return -1
        End Function
        ''' <summary>
        ''' Hashes with this trie's comparer, as new entries are hashed.
        ''' </summary>
        Protected Function GetHashCode(ByVal key As TKey) As Integer
            Return GetHashCode(key, _comparer)
        End Function
        ''' <summary>
        ''' A Nothing key takes _nullHashCode; otherwise the comparer's hash, or the key's own when
        ''' there is no comparer.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Shared Function GetHashCode(ByVal key As TKey, ByVal comparer As IEqualityComparer(Of TKey)) As Integer
            Return If((key Is Nothing), _nullHashCode, If(comparer IsNot Nothing, comparer.GetHashCode(key), key.GetHashCode))
        End Function
        ''' <summary>
        ''' Like GetDescendants, but yields each descendant's key path from the top together with
        ''' its value.
        ''' </summary>
        Protected Function GetItems(ByVal parentTrieIndex As Integer, ByVal orderMode As Common.Enums.enumOrderMode) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
            Dim entryIndex As Integer = If(
                parentTrieIndex < 0,
                _root.FirstChildEntryIndex,
                If(
                    CheckParentTrieIndex(parentTrieIndex),
                    _entries(parentTrieIndex).FirstChildEntryIndex,
                    -1))
            If entryIndex >= 0 Then
                Select Case orderMode
                    Case Common.Enums.enumOrderMode.postOrder : Return GetItemsPostOrder(entryIndex)
                    Case Common.Enums.enumOrderMode.preOrder : Return GetItemsPreOrder(entryIndex)
                    Case Common.Enums.enumOrderMode.traverse : Return GetItemsTraverse(entryIndex)
                End Select
            End If
            Return GetItemsEmpty()
        End Function
        ''' <summary>
        ''' Follows a chain of links from parentTrieIndex to the first entry that is not itself
        ''' linked and returns it, for either scope; the index must be in range. An unlinked entry
        ''' or an empty trie gives parentTrieIndex back. It writes to _entries: a chain that loops
        ''' or ends at a freed or out-of-range slot clears the starting entry's link, and a chain of
        ''' several hops is shortened to point straight at its end.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function GetLinkedToParentTrieIndex(ByVal parentTrieIndex As Integer) As Integer
            If _count <> 0 Then
                'multiple links -> optimize link-path
                Dim oLinkedToParentTrieIndexes As HashSet(Of Integer) = Nothing
                ' Decodes the stored link. For an unlinked entry the result is negative and the
                ' loop never runs: FirstChildEntryIndex -1 gives Not as 0, minus 1 as -1, masked
                ' as &HBFFFFFFF; a real child index decodes to a negative value too.
                Dim linkedToParentTrieIndex As Integer = ((Not _entries(parentTrieIndex).FirstChildEntryIndex) - 1) And ciLinkedToMask
                Dim blnOptimizeLinkPath As Boolean = False
                Dim blnCircularLink As Boolean = False
                ' The walk continues while the current target is in range, live and itself linked;
                ' the first unlinked target ends it.
                Do While linkedToParentTrieIndex >= 0 AndAlso
                linkedToParentTrieIndex < _entries.Length AndAlso
                Not (_entries(linkedToParentTrieIndex).ParentEntryIndex = 0 AndAlso _entries(linkedToParentTrieIndex).FirstChildEntryIndex = 0)
                    If _entries(linkedToParentTrieIndex).FirstChildEntryIndex < -1 Then
                        ' Created only when a second hop is needed, seeded with the start so that
                        ' a chain returning to the start is also caught.
                        If oLinkedToParentTrieIndexes Is Nothing Then oLinkedToParentTrieIndexes = New HashSet(Of Int32) From {parentTrieIndex}
                        If Not oLinkedToParentTrieIndexes.Add(linkedToParentTrieIndex) Then
                            blnCircularLink = True
                            Exit Do
                        End If
                        linkedToParentTrieIndex = ((Not _entries(linkedToParentTrieIndex).FirstChildEntryIndex) - 1) And ciLinkedToMask
                        blnOptimizeLinkPath = True
                    Else
                        Exit Do
                    End If
                Loop
                ' A loop, a negative or out-of-range target or a freed slot makes the link
                ' unusable: it is cleared once, _linkToCount is lowered, and the entry serves as
                ' its own parent.
                If blnCircularLink OrElse linkedToParentTrieIndex < 0 OrElse linkedToParentTrieIndex >= _entries.Length OrElse
                _entries(linkedToParentTrieIndex).ParentEntryIndex = 0 AndAlso _entries(linkedToParentTrieIndex).FirstChildEntryIndex = 0 Then
                    If _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then
                        _entries(parentTrieIndex).FirstChildEntryIndex = -1
                        _linkToCount -= 1
                    End If
                    Return parentTrieIndex
                Else
                    ' The start is rewritten to point straight at the final target, keeping its
                    ' own scope bit, so later lookups take one hop. Example: A linked to B and B
                    ' linked to C leaves A linked to C.
                    If blnOptimizeLinkPath Then
                        If (_entries(parentTrieIndex).FirstChildEntryIndex And ciScopeFlag) = 0 Then
                            _entries(parentTrieIndex).FirstChildEntryIndex = ((Not linkedToParentTrieIndex) - 1) Xor ciScopeFlag
                        Else
                            _entries(parentTrieIndex).FirstChildEntryIndex = (Not linkedToParentTrieIndex) - 1
                        End If
                    End If
                    Return linkedToParentTrieIndex
                End If
            Else
                Return parentTrieIndex
            End If
        End Function
        ''' <returns>Returns the trieIndex of the node that the current node is linked to.</returns>
        Protected Function GetLinkedToTrieIndex(ByVal trieIndex As Integer, ByVal scope As Common.Enums.enumTrieLinkedToScope) As Integer
            ' Returns the link's final target only when the entry is linked and, for a full-scope
            ' request, the link is full scope; otherwise the index comes back unchanged, invalid
            ' ones included.
            If _count <> 0 AndAlso
            trieIndex >= 0 AndAlso trieIndex < _entries.Length AndAlso
            _entries(trieIndex).FirstChildEntryIndex < -1 AndAlso
            (scope <> Common.Enums.enumTrieLinkedToScope.full OrElse (_entries(trieIndex).FirstChildEntryIndex And ciFullScope) = ciFullScope) Then
                Return GetLinkedToParentTrieIndex(trieIndex)
            End If
            Return trieIndex
        End Function
        ''' <summary>
        ''' Collects keys from the entry up through stored parents, then reverses them into top-down
        ''' order. Stops at -1 or at any index that is not live, so an invalid index gives an empty
        ''' array. Stored parents are followed, not links.
        ''' </summary>
        Protected Function GetPath(ByVal trieIndex As Integer) As TKey()
            Dim keys As New List(Of TKey)
            Do While CheckTrieIndex(trieIndex)
                keys.Add(_entries(trieIndex).Key)
                trieIndex = _entries(trieIndex).ParentEntryIndex
            Loop
            keys.Reverse()
            Return keys.ToArray
        End Function
        ''' <summary>
        ''' https://en.wikipedia.org/wiki/Hash_function
        ''' https://en.wikipedia.org/wiki/Integer_division
        ''' </summary>
        Protected Shared Function GetPreHashCode(ByVal hashCode As Int32) As Long
            ' The multiplication of GetBucketIndex, taken out so callers can feed the Long
            ' overload.
            Return clPreHashCodeMultiplier * (hashCode And &HFFFFFFFFL)
        End Function
        ''' <summary>
        ''' Finds the entry before entryIndex in the chain of bucketIndex. Returns -1 when
        ''' entryIndex is the chain head and also when it is not in that chain, so callers must pass
        ''' the bucket the entry really sits in.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function GetPreviousEntryIndex(ByVal bucketIndex As Integer, ByVal entryIndex As Integer) As Integer
            If _entries IsNot Nothing Then
                Dim itemIndex As Integer = _buckets(bucketIndex)
                Dim previousItemIndex As Integer = -1
                Do While itemIndex <> -1
                    If itemIndex = entryIndex Then Return previousItemIndex
                    previousItemIndex = itemIndex
                    itemIndex = _entries(previousItemIndex).NextEntryIndex
                Loop
            End If
            Return -1
        End Function
        ''' <summary>
        ''' Redirects an index through a full-scope link so values are read from and written to the
        ''' target; other indexes come back unchanged. There is no range check, so the index must be
        ''' a valid entry.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function GetTrieIndexFullScope(ByVal trieIndex As Integer) As Integer
            Dim firstChildEntryIndex As Integer = _entries(trieIndex).FirstChildEntryIndex
            Return If(
                firstChildEntryIndex < -1 AndAlso
                (firstChildEntryIndex And ciFullScope) = ciFullScope, GetLinkedToParentTrieIndex(trieIndex), trieIndex)
        End Function
        ''' <summary>
        ''' Finds the key under the root and creates it with the default value if absent, so the
        ''' returned index is the found or new entry and the value read is the new entry's default
        ''' when it was just created.
        ''' </summary>
        Protected Function GetValue(ByVal key As TKey, ByRef value As TValue) As Integer
            Dim entryIndex As Integer = IndexOfCore(-1, key)
            value = _entries(GetTrieIndexFullScope(entryIndex)).Value
            Return entryIndex
        End Function
        ''' <summary>
        ''' An invalid or freed parent falls back to the root. The condition of If runs first, so a
        ''' linked parent is already replaced by its target when it is passed on.
        ''' </summary>
        Protected Function GetValue(ByVal parentTrieIndex As Integer, ByVal key As TKey, ByRef value As TValue) As Integer
            Dim entryIndex As Integer = IndexOfCore(If(CheckParentTrieIndex(parentTrieIndex), parentTrieIndex, -1), key)
            value = _entries(GetTrieIndexFullScope(entryIndex)).Value
            Return entryIndex
        End Function
        ''' <summary>
        ''' With an empty or Nothing keys array IndexOf returns -1, and the root's value is given
        ''' instead.
        ''' </summary>
        Protected Function GetValue(ByVal keys As TKey(), ByRef value As TValue) As Integer
            Dim defaultParentTrieIndex As Integer = -1
            Dim entryIndex As Integer = IndexOf(defaultParentTrieIndex, keys)
            value = If(entryIndex = -1, _root.Value, _entries(GetTrieIndexFullScope(entryIndex)).Value)
            Return entryIndex
        End Function
        ''' <summary>
        ''' An invalid parent falls back to the root inside IndexOf, and the whole path is created
        ''' as needed.
        ''' </summary>
        Protected Function GetValue(ByVal parentTrieIndex As Integer, ByVal keys As TKey(), ByRef value As TValue) As Integer
            Dim entryIndex As Integer = IndexOf(parentTrieIndex, keys)
            value = If(entryIndex = -1, _root.Value, _entries(GetTrieIndexFullScope(entryIndex)).Value)
            Return entryIndex
        End Function
        ''' <summary>
        ''' True when ancestorTrieIndex is met while climbing stored parents from trieIndex, not
        ''' counting trieIndex itself. The root -1 is an ancestor of every live entry, and nothing
        ''' is an ancestor of -1.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function IsAncestor(ByVal ancestorTrieIndex As Integer, ByVal trieIndex As Integer) As Boolean
            Do While trieIndex > -1
                trieIndex = _entries(trieIndex).ParentEntryIndex
                If trieIndex = ancestorTrieIndex Then Return True
            Loop
            Return False
        End Function
        ''' <summary>
        ''' Follows a link of either scope, so a linked node has children when its target does.
        ''' </summary>
        Protected Function HasChildren(ByVal parentTrieIndex As Integer) As Boolean
            Return CheckParentTrieIndex(parentTrieIndex) AndAlso _entries(parentTrieIndex).FirstChildEntryIndex > -1
        End Function
        ''' <summary>
        ''' No checks; the index must be a live entry.
        ''' </summary>
        Protected ReadOnly Property HashCode(ByVal trieIndex As Integer) As Integer
            Get
                Return _entries(trieIndex).HashCode
            End Get
        End Property
        ''' <summary>
        ''' Searches for a specific element beginning at the root.
        ''' Creates new path if needed.
        ''' </summary>
        ''' <param name="key">Key.</param>
        ''' <returns>Returns the trieIndex for the specified key.</returns>
        Protected Function IndexOf(ByVal key As TKey) As Integer
            Return IndexOfCore(-1, key)
        End Function
        ''' <summary>
        ''' Searches for a specific element beginning at the specified trieIndex.
        ''' Creates new path if needed.
        ''' </summary>
        ''' <param name="parentTrieIndex">TrieIndex of the parent element, default is the root element.</param>
        ''' <param name="key">Key.</param>
        ''' <returns>Returns the trieIndex for the specified key.</returns>
        Protected Function IndexOf(ByRef parentTrieIndex As Integer, ByVal key As TKey) As Integer
            ' ByRef: the caller's variable ends as -1 when the parent is invalid, or as the link
            ' target when it is linked.
            If Not CheckParentTrieIndex(parentTrieIndex) Then parentTrieIndex = -1
            Return IndexOfCore(parentTrieIndex, key)
        End Function
        ''' <summary>
        ''' Searches for a specific element beginning at the specified trieIndex.
        ''' Creates new path if needed.
        ''' </summary>
        ''' <param name="parentTrieIndex">TrieIndex of the parent element, default is the root element.</param>
        ''' <param name="key">Key.</param>
        ''' <returns>Returns the trieIndex for the specified key.</returns>
        Protected Function IndexOf(ByVal parentTrieIndex As Integer, ByVal key As TKey, ByVal hashCode As Int32) As Integer
            Return IndexOfCore(parentTrieIndex, key, hashCode)
        End Function
        ''' <summary>
        ''' Searches for a specific element beginning at the specified trieIndex.
        ''' Creates new path if needed.
        ''' </summary>
        ''' <param name="parentTrieIndex">TrieIndex of the parent element, default is the root element.</param>
        ''' <param name="key">Key.</param>
        ''' <returns>Returns the trieIndex for the specified key.</returns>
        Protected Function IndexOf(ByVal parentTrieIndex As Integer, ByVal key As TKey, ByVal hashCode As Int32, ByRef isNew As Boolean) As Integer
            ' isNew is True exactly when the lookup created an entry, as only creation changes
            ' _count here.
            Dim cnt As Integer = _count
            Dim trieIndex As Integer = IndexOfCore(parentTrieIndex, key, hashCode)
            isNew = (_count <> cnt)
            Return trieIndex
        End Function
        ''' <summary>
        ''' Searches for a specific element.
        ''' Creates new path if needed.
        ''' </summary>
        ''' <param name="keys">Keys.</param>
        ''' <returns>Returns the trieIndex for the specified array of keys.</returns>
        Protected Function IndexOf(ByVal ParamArray keys As TKey()) As Integer
            Dim defaultParentTrieIndex As Integer = -1
            Return IndexOf(defaultParentTrieIndex, keys)
        End Function
        ''' <summary>
        ''' Searches for a specific element beginning at the specified trieIndex.
        ''' Creates new path if needed.
        ''' </summary>
        ''' <param name="parentTrieIndex">TrieIndex of the parent element, default is the root element.</param>
        ''' <param name="keys">Keys.</param>
        ''' <returns>Returns the trieIndex for the specified array of keys.</returns>
        Protected Function IndexOf(ByRef parentTrieIndex As Integer, ByVal ParamArray keys As TKey()) As Integer
            ' Creates the whole path as needed, one key per level. Between levels the entry just
            ' found is resolved through its link of either scope, so a path can continue through a
            ' linked node into its target's children. ByRef: the caller's variable ends as the
            ' parent of the last entry, and an empty or Nothing array returns the validated parent
            ' itself.
            Dim length As Integer = If(keys Is Nothing, 0, keys.Length)
            If Not CheckParentTrieIndex(parentTrieIndex) Then parentTrieIndex = -1
            If length <> 0 Then
                Dim trieIndex As Integer = IndexOfCore(parentTrieIndex, keys(0))
                For i As Integer = 1 To length - 1
                    ' For an unlinked entry this returns the entry itself, so the next key is
                    ' searched among its own children.
                    parentTrieIndex = GetLinkedToParentTrieIndex(trieIndex)
                    trieIndex = IndexOfCore(parentTrieIndex, keys(i))
                Next i
                Return trieIndex
            Else
                Return parentTrieIndex
            End If
        End Function
        ''' <summary>
        ''' Searches for a specific element beginning at the specified trieIndex.
        ''' Creates new path if needed.
        ''' </summary>
        ''' <param name="parentTrieIndex">TrieIndex of the parent element, default is the root element.</param>
        ''' <param name="key">Key.</param>
        ''' <returns>Returns the trieIndex for the specified key.</returns>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function IndexOfCore(ByVal parentTrieIndex As Integer, ByVal key As TKey) As Integer
            ' Hashes with the comparer, then looks up the child or creates it.
            Return IndexOfCore(parentTrieIndex, key, GetHashCode(key, _comparer))
        End Function
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function IndexOfCore(ByVal parentTrieIndex As Integer, ByVal key As TKey, ByVal hashCode As Integer) As Integer
            ' Link resolution is skipped while no links exist. parentTrieIndex is not otherwise
            ' validated, so it must be -1 or a live entry.
            If _linkToCount <> 0 AndAlso
            _entries IsNot Nothing AndAlso
            parentTrieIndex >= 0 AndAlso parentTrieIndex < _entries.Length AndAlso
            _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then parentTrieIndex = GetLinkedToParentTrieIndex(parentTrieIndex)
            ' Allocates on first use, so a lookup in an empty trie also creates the arrays.
            Dim length As Integer = If((_entries Is Nothing), Resize(), _entries.Length)
            Dim bucketIndex As Integer = GetBucketIndex(hashCode, parentTrieIndex, length)
            Dim entryIndex As Integer = GetEntryIndex(key, hashCode, bucketIndex, parentTrieIndex)
            If entryIndex = -1 Then
                ' Without an override, the same steps as CreateEntryCore run inline below.
                If _createEntrySupported Then
                    entryIndex = CreateEntryCore(parentTrieIndex, key, hashCode, length, bucketIndex)
                Else
                    If _nextFreeEntryIndex > -1 Then
                        entryIndex = _nextFreeEntryIndex
                        _nextFreeEntryIndex = _entries(entryIndex).NextEntryIndex
                    Else
                        entryIndex = _count
                        If length = _count Then
                            bucketIndex = GetBucketIndex(hashCode, parentTrieIndex, Resize())
                        End If
                    End If
                    _entries(entryIndex) = New Entry(Me, parentTrieIndex, entryIndex, hashCode, key, _defaultValue, _buckets(bucketIndex))
                    _buckets(bucketIndex) = entryIndex
                    _count += 1
                End If
            End If
            Return entryIndex
        End Function
        ''' <returns>Returns the key of the specified trieIndex.</returns>
        Protected ReadOnly Property Key(ByVal trieIndex As Integer) As TKey
            Get
                ' Invalid indexes give Nothing; links are not followed, so a linked entry gives
                ' its own key.
                Return If(CheckTrieIndex(trieIndex), _entries(trieIndex).Key, Nothing)
            End Get
        End Property
        ''' <returns>Returns the trieIndex of the last child of the specified parentTrieIndex.</returns>
        Protected ReadOnly Property LastChildTrieIndex(ByVal parentTrieIndex As Integer) As Integer
            Get
                ' The first child is checked before Register because Register's low bits may still
                ' hold an old index after the last child was removed. A linked parent reads its
                ' target's last child.
                If parentTrieIndex = -1 Then
                    Return If(_root.FirstChildEntryIndex < 0, -1, _root.Register And ciLastChildEntryIndexMask)
                ElseIf CheckParentTrieIndex(parentTrieIndex) Then
                    Return If(_entries(parentTrieIndex).FirstChildEntryIndex < 0, -1, _entries(parentTrieIndex).Register And ciLastChildEntryIndexMask)
                Else
                    Return -1
                End If
            End Get
        End Property
        ''' <summary>
        ''' Turns a leaf into a link to another entry: afterwards its children are the target's, and
        ''' with full scope its value too. Both indexes are resolved through existing links first,
        ''' so the new link points at a final target. Fails when either index is invalid, when the
        ''' entry has children, when it already links elsewhere, or when the target is one of its
        ''' ancestors.
        ''' </summary>
        Protected Function LinkTo(ByVal trieIndex As Integer, ByVal linkedToTrieIndex As Integer, ByVal scope As Common.Enums.enumTrieLinkedToScope) As Boolean
            Dim oldTrieIndex As Integer = trieIndex
            ' Only bit 30 of the scope value matters; set, it requests a full-scope link.
            Dim fullScope As Integer = (CInt(scope) And ciScopeFlag)
            ' CheckParentTrieIndex is ByRef: trieIndex changes only if it was already linked to a
            ' live target, and linkedToTrieIndex is replaced by its own final target.
            If CheckParentTrieIndex(trieIndex) AndAlso CheckParentTrieIndex(linkedToTrieIndex) Then
                Dim firstChildEntryIndex As Integer = _entries(oldTrieIndex).FirstChildEntryIndex
                ' Unchanged means not linked, or a broken link just cleared, so
                ' firstChildEntryIndex, read afterwards, is -1 in that case.
                If trieIndex = oldTrieIndex Then
                    ' Only leaves may link. Linking to an ancestor would let a walk through the
                    ' link reach the entry again and never end.
                    If firstChildEntryIndex = -1 AndAlso Not IsAncestor(linkedToTrieIndex, trieIndex) Then
                        If fullScope <> 0 Then
                            ' Full scope keeps bit 30 of the encoded value set, and the entry's
                            ' own value is dropped since reads and writes now go to the target.
                            _entries(trieIndex).FirstChildEntryIndex = (Not linkedToTrieIndex) - 1
                            _entries(trieIndex).Value = Nothing
                        Else
                            ' Xor clears bit 30 to mark a children-only link; the entry keeps its
                            ' own value.
                            _entries(trieIndex).FirstChildEntryIndex = ((Not linkedToTrieIndex) - 1) Xor ciScopeFlag
                        End If
                        _linkToCount += 1
                        Return True
                    End If
                ElseIf trieIndex = linkedToTrieIndex Then
                    ' Already linked to this target: a full-scope request upgrades a children-only
                    ' link by setting bit 30, a children-only request leaves a full-scope link as
                    ' it is, and both count as success.
                    If fullScope <> 0 AndAlso (firstChildEntryIndex And ciScopeFlag) = 0 Then
                        _entries(oldTrieIndex).FirstChildEntryIndex = firstChildEntryIndex Or ciScopeFlag
                        _entries(oldTrieIndex).Value = Nothing
                    End If
                    Return True
                End If
            End If
            Return False
        End Function
        ''' <summary>
        ''' Moves the specified node after the new specified PreviousSiblingTrieIndex.
        ''' </summary>
        ''' <param name="trieIndex">trieIndex of the node that should be moved.</param>
        ''' <param name="newPreviousSiblingTrieIndex">trieIndex of the new previous sibling.</param>
        ''' <returns>Result of successful move.</returns>
        Protected Function MoveAfter(ByVal trieIndex As Integer, ByVal newPreviousSiblingTrieIndex As Integer) As Boolean
            ' Moves an entry with its subtree to just after another entry, taking that entry's
            ' parent; within the same parent only the order changes.
            If CheckTrieIndex(trieIndex) AndAlso
            CheckTrieIndex(newPreviousSiblingTrieIndex) Then
                Dim newParentTrieIndex As Integer = _entries(newPreviousSiblingTrieIndex).ParentEntryIndex
                ' Under a new parent the move must not make the entry its own child or descendant,
                ' and must not duplicate a key among the new siblings. The entry keeps its slot,
                ' so its subtree stays attached.
                If newParentTrieIndex = _entries(trieIndex).ParentEntryIndex OrElse
                (newParentTrieIndex <> trieIndex AndAlso Not IsAncestor(trieIndex, newParentTrieIndex) AndAlso TryIndexOfCore(newParentTrieIndex, _entries(trieIndex).Key) = -1) Then
                    Entry.Move(Me, trieIndex, newParentTrieIndex, newPreviousSiblingTrieIndex)
                    Return True
                End If
            End If
            Return False
        End Function
        ''' <summary>
        ''' Moves the specified node before the new specified nextSiblingTrieIndex.
        ''' </summary>
        ''' <param name="trieIndex">trieIndex of the node that should be moved.</param>
        ''' <param name="newNextSiblingTrieIndex">trieIndex of the new next sibling.</param>
        ''' <returns>Result of successful move.</returns>
        Protected Function MoveBefore(ByVal trieIndex As Integer, ByVal newNextSiblingTrieIndex As Integer) As Boolean
            If CheckTrieIndex(trieIndex) AndAlso
            CheckTrieIndex(newNextSiblingTrieIndex) Then
                ' Inserting before an entry is inserting after that entry's previous sibling; when
                ' that is -1 the moved entry becomes the first child.
                Dim newParentTrieIndex As Integer = _entries(newNextSiblingTrieIndex).ParentEntryIndex
                If newParentTrieIndex = _entries(trieIndex).ParentEntryIndex OrElse
                (newParentTrieIndex <> trieIndex AndAlso Not IsAncestor(trieIndex, newParentTrieIndex) AndAlso TryIndexOfCore(newParentTrieIndex, _entries(trieIndex).Key) = -1) Then
                    Entry.Move(Me, trieIndex, newParentTrieIndex, _entries(newNextSiblingTrieIndex).PreviousSiblingEntryIndex)
                    Return True
                End If
            End If
            Return False
        End Function
        ''' <returns>Returns the trieIndex of the parent.</returns>
        Protected ReadOnly Property ParentTrieIndex(ByVal trieIndex As Integer) As Integer
            Get
                ' -1 both for children of the root and for invalid indexes.
                Return If(CheckTrieIndex(trieIndex), _entries(trieIndex).ParentEntryIndex, -1)
            End Get
        End Property
        ''' <summary>
        ''' Removes the elements of the specified TKey.
        ''' </summary>
        ''' <param name="key">key.</param>
        ''' <returns>Result of removing process.</returns>
        Protected Function Remove(ByVal key As TKey) As Boolean
            ' Removes the root's child with this key together with its subtree; False when there
            ' is no such child.
            Return RemoveAt(TryIndexOfCore(-1, key))
        End Function
        ''' <summary>
        ''' Removes the elements of the specified TKey of the specified parentTrieIndex.
        ''' </summary>
        ''' <param name="parentTrieIndex">parentTrieIndex.</param>
        ''' <param name="key">key.</param>
        ''' <returns>Result of removing process.</returns>
        Protected Function Remove(ByVal parentTrieIndex As Integer, ByVal key As TKey) As Boolean
            Return RemoveAt(TryIndexOfCore(parentTrieIndex, key))
        End Function
        ''' <summary>
        ''' Removes the elements of the specified array of TKey.
        ''' </summary>
        ''' <param name="keys">Array of TKey.</param>
        ''' <returns>Result of removing process.</returns>
        Protected Function Remove(ByVal ParamArray keys As TKey()) As Boolean
            Dim defaultParentTrieIndex As Integer = -1
            ' The path is found with TryIndexOf, which creates nothing; an empty keys array
            ' resolves to -1 and nothing is removed.
            Return RemoveAt(TryIndexOf(defaultParentTrieIndex, keys))
        End Function
        ''' <summary>
        ''' Removes the elements of the specified trieIndex.
        ''' </summary>
        ''' <param name="parentTrieIndex">ParentTrieIndex.</param>
        ''' <param name="keys">Array of TKey.</param>
        ''' <returns>Result of removing process.</returns>
        Protected Function Remove(ByVal parentTrieIndex As Integer, ByVal ParamArray keys As TKey()) As Boolean
            ' An empty keys array resolves to parentTrieIndex itself, so that node is the one
            ' removed.
            Return RemoveAt(TryIndexOf(parentTrieIndex, keys))
        End Function
        ''' <summary>
        ''' Removes the element of the specified trieIndex.
        ''' </summary>
        ''' <param name="trieIndex">TrieIndex.</param>
        ''' <returns>Result of removing process.</returns>
        Protected Function RemoveAt(ByVal trieIndex As Integer) As Boolean
            ' Removes an entry and every descendant without recursion, using a stack. Only the
            ' first entry is detached from its parent's child list; the others only leave their
            ' bucket chains, since their parents go too. Links aimed at removed entries are
            ' cleared. Returns True when the first index was live.
            Dim includeRelationships As Boolean = True
            ' Captured once; nothing here resizes, so every bucket is computed for this length.
            Dim entriesLength As Integer = If(_entries Is Nothing, 0, _entries.Length)
            Dim trieIndexes As New Stack(Of Integer)
            trieIndexes.Push(trieIndex)
            Do While trieIndexes.Count <> 0
                trieIndex = trieIndexes.Pop
                If CheckTrieIndex(trieIndex) Then
                    Dim currentEntry As Entry = _entries(trieIndex)
                    ' The bucket must come from the stored hash and parent before the slot is
                    ' overwritten.
                    Dim bucketIndex As Integer = GetBucketIndex(currentEntry.HashCode, currentEntry.ParentEntryIndex, entriesLength)
                    ' A linked entry has no children of its own; its target's children belong to
                    ' another subtree and are not pushed.
                    If currentEntry.FirstChildEntryIndex < -1 Then
                        _linkToCount -= 1
                    ElseIf currentEntry.FirstChildEntryIndex > -1 Then
                        trieIndexes.Push(currentEntry.FirstChildEntryIndex)
                    End If
                    Free(trieIndex, bucketIndex, includeRelationships)
                    ' The slot becomes the free-list head; its ParentEntryIndex and
                    ' FirstChildEntryIndex are now 0, which marks it free for CheckTrieIndex.
                    _entries(trieIndex) = New Entry(_nextFreeEntryIndex)
                    _nextFreeEntryIndex = trieIndex
                    _count -= 1
                    ' Any link aimed at this slot would now be broken, so it is cleared; each call
                    ' scans the whole array.
                    If _linkToCount <> 0 Then UnlinkLinksTo(trieIndex)
                    ' After the first entry the flag is off. The first entry's next sibling is
                    ' never pushed, so its siblings survive, while siblings of descendants are
                    ' removed. Example: removing B with children C and D removes C and D but
                    ' leaves B's sibling E.
                    If includeRelationships Then
                        includeRelationships = False
                    ElseIf currentEntry.NextSiblingEntryIndex <> -1 Then
                        trieIndexes.Push(currentEntry.NextSiblingEntryIndex)
                    End If
                End If
            Loop
            ' The flag is switched off only when the first entry was removed.
            Return Not includeRelationships
        End Function
        ''' <summary>
        ''' Grows both arrays and rehashes all entries. With no arrays yet it creates length 3;
        ''' otherwise the next length comes from a fixed table keyed by _count, each length roughly
        ''' double the last, up to Integer.MaxValue.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function Resize() As Integer
            If _entries Is Nothing Then
                _buckets = New Int32(2) {-1, -1, -1}
                _entries = New Entry(2) {New Entry(), New Entry(), New Entry()}
                Return 3

            Else
                Dim newSize As Integer
                ' Callers in this class call here when _count equals the length; a count not in
                ' the table returns the current length without growing.
                Select Case _count
                    Case 3 : newSize = 7
                    Case 7 : newSize = 17
                    Case 17 : newSize = 37
                    Case 37 : newSize = 79
                    Case 79 : newSize = 163
                    Case 163 : newSize = 331
                    Case 331 : newSize = 673
                    Case 673 : newSize = 1361
                    Case 1361 : newSize = 2729
                    Case 2729 : newSize = 5471
                    Case 5471 : newSize = 10949
                    Case 10949 : newSize = 21911
                    Case 21911 : newSize = 43853
                    Case 43853 : newSize = 87719
                    Case 87719 : newSize = 175447
                    Case 175447 : newSize = 350899
                    Case 350899 : newSize = 701819
                    Case 701819 : newSize = 1403641
                    Case 1403641 : newSize = 2807303
                    Case 2807303 : newSize = 5614657
                    Case 5614657 : newSize = 11229331
                    Case 11229331 : newSize = 22458671
                    Case 22458671 : newSize = 44917381
                    Case 44917381 : newSize = 89478481
                    Case 89478481 : newSize = Integer.MaxValue
                    Case Else : Return _entries.Length
                End Select
                _buckets = New Int32(newSize - 1) {}
                Common.CommonFunctions.MemSet(_buckets, 255)
                Dim e(newSize - 1) As Entry
                Array.Copy(_entries, e, _entries.Length)
                _entries = e
                ' Callers in this class reach this branch only with an empty free list and _count
                ' equal to the old length, so every slot below _count is live. All counts in the
                ' table are odd, so the pairs cover indexes 0 to _count - 2 and the last call
                ' covers _count - 1, each once.
                For i As Integer = 0 To _count - 2 Step 2
                    UpdateEntry(i, newSize)
                    UpdateEntry(i + 1, newSize)
                Next i
                UpdateEntry(_count - 1, newSize)
                Return newSize

            End If
        End Function
        ''' <summary>
        ''' Moves an entry with its subtree to the end of another parent's children, or of the
        ''' root's for -1; a linked new parent resolves to its target. Refused when the parent would
        ''' not change, when the entry would end up under itself, or when the new parent already has
        ''' a child with this key.
        ''' </summary>
        Protected Function SetParentTrieIndex(ByVal trieIndex As Integer, ByVal newParentTrieIndex As Integer) As Boolean
            If CheckTrieIndex(trieIndex) AndAlso
            (newParentTrieIndex = -1 OrElse CheckParentTrieIndex(newParentTrieIndex)) AndAlso
            newParentTrieIndex <> _entries(trieIndex).ParentEntryIndex AndAlso
            trieIndex <> newParentTrieIndex AndAlso
            Not IsAncestor(trieIndex, newParentTrieIndex) AndAlso
            TryIndexOfCore(newParentTrieIndex, _entries(trieIndex).Key) = -1 Then
                ' LastChildTrieIndex gives -1 for a parent without children, which Move treats as
                ' placing the entry first.
                Entry.Move(Me, trieIndex, newParentTrieIndex, LastChildTrieIndex(newParentTrieIndex))
                Return True
            End If
            Return False
        End Function
        ''' <param name="oldKey">Old Key.</param>
        ''' <param name="newKey">New Key.</param>
        ''' <returns>True if the new key has been set.</returns>
        Protected Function Transcode(ByVal oldKey As TKey, ByVal newKey As TKey) As Boolean
            ' Renames a child of the root from oldKey to newKey in place, keeping its slot, value
            ' and subtree. When oldKey is absent, newKey is created with the default value
            ' instead; both cases return True. False when newKey already exists, which includes
            ' newKey equal to an existing oldKey.
            If TryIndexOfCore(-1, newKey) = -1 Then
                Dim entryIndex As Integer = TryIndexOfCore(-1, oldKey)
                If entryIndex = -1 Then
                    entryIndex = IndexOfCore(-1, newKey)
                Else
                    TranscodeCore(-1, newKey, entryIndex)
                End If
                Return True

            Else
                'newKey already exists!
            End If
            Return False
        End Function
        ''' <summary>
        ''' Same as the root form, under parentTrieIndex, which is used as given without link
        ''' resolution.
        ''' </summary>
        Protected Function Transcode(ByVal parentTrieIndex As Integer, ByVal oldKey As TKey, ByVal newKey As TKey) As Boolean
            If TryIndexOfCore(parentTrieIndex, newKey) = -1 Then
                Dim entryIndex As Integer = TryIndexOfCore(parentTrieIndex, oldKey)
                If entryIndex = -1 Then
                    entryIndex = IndexOfCore(parentTrieIndex, newKey)
                Else
                    TranscodeCore(parentTrieIndex, newKey, entryIndex)
                End If
                Return True

            Else
                'newKey already exists!
            End If
            Return False
        End Function
        ''' <param name="trieIndex">trieIndex of the source key.</param>
        ''' <param name="newKey">New Key.</param>
        ''' <returns>True if the new key has been set.</returns>
        Protected Function Transcode(ByVal trieIndex As Integer, ByVal newKey As TKey) As Boolean
            ' Renames the entry at trieIndex among its current siblings; False for an invalid
            ' index or a key already taken there.
            If CheckTrieIndex(trieIndex) Then
                Dim parentEntryIndex As Integer = _entries(trieIndex).ParentEntryIndex
                If TryIndexOfCore(parentEntryIndex, newKey) = -1 Then
                    TranscodeCore(parentEntryIndex, newKey, trieIndex)
                    Return True

                Else
                    'newKey already exists!
                End If
            End If
            Return False
        End Function
        ''' <summary>
        ''' Re-keys an entry in place: it leaves the chain of its old hash, takes the new key's hash
        ''' and joins the chain for that under the same parent. Its slot, siblings and children stay
        ''' as they are, so nothing else needs updating. parentTrieIndex must be its stored parent.
        ''' </summary>
        Private Sub TranscodeCore(ByVal parentTrieIndex As Integer, ByVal newKey As TKey, ByVal entryIndex As Integer)
            Dim keyHashCode As Int32 = _entries(entryIndex).HashCode
            Dim bucketIndex As Integer = GetBucketIndex(keyHashCode, parentTrieIndex, _entries.Length)
            ' Must run before HashCode is overwritten, since the old chain is found from the old
            ' hash.
            Free(entryIndex, bucketIndex, False)
            keyHashCode = GetHashCode(newKey, _comparer)
            bucketIndex = GetBucketIndex(keyHashCode, parentTrieIndex, _entries.Length)
            _entries(entryIndex).HashCode = keyHashCode
            _entries(entryIndex).Key = newKey
            _entries(entryIndex).NextEntryIndex = _buckets(bucketIndex)
            _buckets(bucketIndex) = entryIndex
        End Sub
        ''' <summary>
        ''' Searches only, under the root; the value is read through a full-scope link and left
        ''' untouched when the key is missing.
        ''' </summary>
        Protected Function TryGetValue(ByVal key As TKey, ByRef value As TValue) As Integer
            Dim entryIndex As Integer = TryIndexOfCore(-1, key)
            If entryIndex <> -1 Then
                value = _entries(GetTrieIndexFullScope(entryIndex)).Value
            End If
            Return entryIndex
        End Function
        Protected Function TryGetValue(ByVal parentTrieIndex As Integer, ByVal key As TKey, ByRef value As TValue) As Integer
            ' Called only for its ByRef effect: a linked parent becomes its target. An invalid
            ' parent is searched as given.
            CheckParentTrieIndex(parentTrieIndex)
            Dim entryIndex As Integer = TryIndexOfCore(parentTrieIndex, key)
            If entryIndex <> -1 Then
                value = _entries(GetTrieIndexFullScope(entryIndex)).Value
            End If
            Return entryIndex
        End Function
        Protected Function TryGetValue(ByVal keys As TKey(), ByRef value As TValue) As Integer
            ' TryIndexOf returns -1 for an empty keys array, so value stays untouched then.
            Dim entryIndex As Integer = TryIndexOf(-1, keys)
            If entryIndex <> -1 Then
                value = _entries(GetTrieIndexFullScope(entryIndex)).Value
            End If
            Return entryIndex
        End Function
        Protected Function TryGetValue(ByVal parentTrieIndex As Integer, ByVal keys As TKey(), ByRef value As TValue) As Integer
            ' An empty keys array yields parentTrieIndex; when that is not negative its own value
            ' is read.
            Dim entryIndex As Integer = TryIndexOf(parentTrieIndex, keys)
            If entryIndex <> -1 Then
                value = _entries(GetTrieIndexFullScope(entryIndex)).Value
            End If
            Return entryIndex
        End Function
        ''' <summary>
        ''' Searches for a specific element beginning at the root.
        ''' Returns -1 if key is not found.
        ''' </summary>
        ''' <param name="key">Key.</param>
        ''' <returns>Returns the trieIndex for the specified key.</returns>
        Protected Function TryIndexOf(ByVal key As TKey) As Integer
            Return TryIndexOfCore(-1, key)
        End Function
        ''' <summary>
        ''' Searches for a specific element beginning at the specified trieIndex.
        ''' Returns -1 if key is not found.
        ''' </summary>
        ''' <param name="parentTrieIndex">TrieIndex of the parent element, default is the root element.</param>
        ''' <param name="key">Key.</param>
        ''' <returns>Returns the trieIndex for the specified key.</returns>
        Protected Function TryIndexOf(ByVal parentTrieIndex As Integer, ByVal key As TKey) As Integer
            Return TryIndexOfCore(parentTrieIndex, key)
        End Function
        ''' <summary>
        ''' Searches for a specific element beginning at the specified trieIndex.
        ''' Returns -1 if key is not found.
        ''' </summary>
        ''' <param name="parentTrieIndex">TrieIndex of the parent element, default is the root element.</param>
        ''' <param name="key">Key.</param>
        ''' <returns>Returns the trieIndex for the specified key.</returns>
        Protected Function TryIndexOf(ByVal parentTrieIndex As Integer, ByVal key As TKey, ByVal hashCode As Int32) As Integer
            ' Searches only, with the parent as given; an unallocated trie gives -1. The hash must
            ' equal GetHashCode(key).
            If _entries IsNot Nothing Then
                Dim length As Integer = _entries.Length
                Dim bucketIndex As Integer = GetBucketIndex(hashCode, parentTrieIndex, length)
                Return GetEntryIndex(key, hashCode, bucketIndex, parentTrieIndex)
            Else
                Return -1
            End If
        End Function
        ''' <summary>
        ''' Searches for a specific element.
        ''' Returns -1 if at least one key is not found.
        ''' </summary>
        ''' <param name="keys">Keys.</param>
        ''' <returns>Returns the trieIndex for the specified array of keys.</returns>
        Protected Function TryIndexOf(ByVal ParamArray keys As TKey()) As Integer
            Return TryIndexOf(-1, keys)
        End Function
        ''' <summary>
        ''' Searches for a specific element beginning at the specified trieIndex.
        ''' Returns -1 if at least one key is not found.
        ''' </summary>
        ''' <param name="parentTrieIndex">TrieIndex of the parent element, default is the root element.</param>
        ''' <param name="keys">Keys.</param>
        ''' <returns>Returns the trieIndex for the specified array of keys.</returns>
        Protected Function TryIndexOf(ByVal parentTrieIndex As Integer, ByVal ParamArray keys As TKey()) As Integer
            ' Walks the keys level by level, creating nothing, and returns -1 at the first miss.
            ' Each level is searched under the entry found as stored, without resolving its link.
            ' An empty or Nothing array returns parentTrieIndex unchanged.
            Dim length As Integer = If(keys Is Nothing, 0, keys.Length)
            If length <> 0 Then
                For i As Integer = 0 To length - 1
                    parentTrieIndex = TryIndexOfCore(parentTrieIndex, keys(i))
                    If parentTrieIndex = -1 Then Return parentTrieIndex
                Next i
            End If
            Return parentTrieIndex
        End Function
        ''' <summary>
        ''' Searches for a specific element beginning at the specified trieIndex.
        ''' Returns -1 if key is not found.
        ''' </summary>
        ''' <param name="parentTrieIndex">TrieIndex of the parent element, default is the root element.</param>
        ''' <param name="key">Key.</param>
        ''' <returns>Returns the trieIndex for the specified key.</returns>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function TryIndexOfCore(ByVal parentTrieIndex As Int32, ByVal key As TKey) As Integer
            ' Searches one level only, under the parent as given and with no link resolution; an
            ' unallocated trie gives -1.
            If _entries IsNot Nothing Then
                Dim length As Integer = _entries.Length
                Dim keyHashCode As Int32 = GetHashCode(key, _comparer)
                Dim bucketIndex As Integer = GetBucketIndex(keyHashCode, parentTrieIndex, length)
                Return GetEntryIndex(key, keyHashCode, bucketIndex, parentTrieIndex)
            Else
                Return -1
            End If
        End Function
        ''' <summary>
        ''' Searches for a specific element beginning at the specified trieIndex.
        ''' Returns -1 if key is not found.
        ''' </summary>
        ''' <param name="parentTrieIndex">TrieIndex of the parent element.</param>
        ''' <param name="key">Key.</param>
        ''' <param name="hashCode">hashCode.</param>
        ''' <returns>Returns the trieIndex for the specified key.</returns>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function TryIndexOfCore(ByVal parentTrieIndex As Integer, ByVal key As TKey, ByVal hashCode As Integer) As Integer
            If _entries IsNot Nothing Then
                Dim length As Integer = _entries.Length
                Dim bucketIndex As Integer = GetBucketIndex(hashCode, parentTrieIndex, length)
                Return GetEntryIndex(key, hashCode, bucketIndex, parentTrieIndex)
            Else
                Return -1
            End If
        End Function
        ''' <summary>
        ''' Removes the link from a child to its parent.
        ''' </summary>
        ''' <param name="trieIndex">TrieIndex of the child element.</param>
        Protected Sub Unlink(ByVal trieIndex As Integer)
            ' Clears a link of either scope and the entry becomes an ordinary leaf. A former
            ' full-scope entry keeps the Nothing value it got when it was linked.
            If CheckTrieIndex(trieIndex) AndAlso
            _entries(trieIndex).FirstChildEntryIndex < -1 Then
                _entries(trieIndex).FirstChildEntryIndex = -1
                _linkToCount -= 1
            End If
        End Sub
        ''' <summary>
        ''' Clears every link whose stored target is linkedToTrieIndex.
        ''' </summary>
        Private Sub UnlinkLinksTo(ByVal linkedToTrieIndex As Integer)
            ' Scans every slot; freed slots have FirstChildEntryIndex 0 and fail the test for
            ' values below -1.
            For i As Integer = 0 To _entries.Length - 1
                Dim firstChildEntryIndex As Integer = _entries(i).FirstChildEntryIndex
                If firstChildEntryIndex < -1 AndAlso (((Not firstChildEntryIndex) - 1) And ciLinkedToMask) = linkedToTrieIndex Then
                    Unlink(i)
                End If
            Next i
        End Sub
        ''' <summary>
        ''' No validation: a non-negative index must be a live entry. A linked entry gives its link
        ''' target's first child, for either scope.
        ''' </summary>
        Protected ReadOnly Property UnsafeFirstChildTrieIndex(ByVal parentTrieIndex As Integer) As Integer
            Get
                If parentTrieIndex < 0 Then
                    Return _root.FirstChildEntryIndex
                Else
                    Dim childTrieIndex As Integer = _entries(parentTrieIndex).FirstChildEntryIndex
                    Return If(childTrieIndex < -1, _entries(GetLinkedToParentTrieIndex(parentTrieIndex)).FirstChildEntryIndex, childTrieIndex)
                End If
            End Get
        End Property
        ''' <returns>Returns the key of the specified trieIndex.</returns>
        Protected ReadOnly Property UnsafeKey(ByVal trieIndex As Integer) As TKey
            Get
                ' No validation: any index other than -1 must be in range; -1 gives Nothing.
                Return If(trieIndex <> -1, _entries(trieIndex).Key, Nothing)
            End Get
        End Property
        ''' <returns>Returns the trieIndex of the parent.</returns>
        Protected ReadOnly Property UnsafeParentTrieIndex(ByVal trieIndex As Integer) As Integer
            Get
                ' No validation; -1 passes through unchanged.
                Return If(trieIndex <> -1, _entries(trieIndex).ParentEntryIndex, trieIndex)
            End Get
        End Property
        ''' <returns>Returns the value of the specified trieIndex.</returns>
        Protected ReadOnly Property UnsafeValue(ByVal trieIndex As Integer) As TValue
            Get
                ' No validation and no link following; -1 gives the root's value.
                Return If(trieIndex = -1, _root.Value, _entries(trieIndex).Value)
            End Get
        End Property
        ''' <summary>
        ''' Pushes an entry onto the head of its bucket chain for the given length; the buckets must
        ''' have been reset to -1 first, since the entry's old NextEntryIndex is overwritten.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub UpdateEntry(ByVal entryIndex As Integer, ByVal length As Integer)
            Dim bucketIndex As Integer = GetBucketIndex(_entries(entryIndex).HashCode, _entries(entryIndex).ParentEntryIndex, length)
            _entries(entryIndex).NextEntryIndex = _buckets(bucketIndex)
            _buckets(bucketIndex) = entryIndex
        End Sub
        ''' <summary>
        ''' Applies fnCopyValue to the root value, then once to each index of the pre-order walk,
        ''' which follows links into their targets and can reach an index more than once. A
        ''' Nothing function changes nothing.
        ''' </summary>
        Protected Shared Function UpdateValues(Of TTrie As TrieCore(Of TKey, TValue))(ByVal trie As TTrie, ByVal fnCopyValue As Func(Of TValue, TValue)) As TTrie
            If fnCopyValue IsNot Nothing Then
                ' entries refers to the same array as trie._entries, so assignments through it
                ' change the trie.
                Dim entries As Entry() = trie._entries
                trie._root.Value = fnCopyValue(trie._root.Value)
                Dim visited As New HashSet(Of Integer)
                For Each entryIndex As Integer In trie.GetDescendants(-1, Common.Enums.enumOrderMode.preOrder)
                    If visited.Add(entryIndex) Then entries(entryIndex).Value = fnCopyValue(entries(entryIndex).Value)
                Next entryIndex
            End If
            Return trie
        End Function
        Protected Shared Function UpdateValues(Of TTrie As TrieCore(Of TKey, TValue))(ByVal trie As TTrie, ByVal fnCopyValue As Func(Of Integer, TValue, TValue)) As TTrie
            If fnCopyValue IsNot Nothing Then
                Dim entries As Entry() = trie._entries
                trie._root.Value = fnCopyValue(-1, trie._root.Value)
                Dim visited As New HashSet(Of Integer)
                For Each entryIndex As Integer In trie.GetDescendants(-1, Common.Enums.enumOrderMode.preOrder)
                    If visited.Add(entryIndex) Then entries(entryIndex).Value = fnCopyValue(entryIndex, entries(entryIndex).Value)
                Next entryIndex
            End If
            Return trie
        End Function
        ''' <summary>
        ''' Returns the default value if the key is not found.
        ''' </summary>
        ''' <param name="key">Key.</param>
        ''' <returns>Value of the specified key.</returns>
        Protected Property Value(ByVal key As TKey) As TValue
            Get
                ' A missing key gives Nothing, the type's default; a full-scope link reads its
                ' target's value.
                Dim entryIndex As Integer = TryIndexOfCore(-1, key)
                Return If(entryIndex <> -1, _entries(GetTrieIndexFullScope(entryIndex)).Value, Nothing)
            End Get
            Set(ByVal value As TValue)
                Dim defaultParentEntryIndex As Integer = -1
                ' Creates the key under the root if absent, then writes through a full-scope link
                ' to the target.
                Dim trieIndex As Integer = GetTrieIndexFullScope(IndexOfCore(defaultParentEntryIndex, key))
                _entries(trieIndex).Value = value
            End Set
        End Property
        ''' <summary>
        ''' Returns the default value if the key is not found.
        ''' </summary>
        ''' <param name="parentTrieIndex">TrieIndex of the parent element, default is the root element.</param>
        ''' <param name="key">Key.</param>
        ''' <returns>Value of the specified key of the specified node.</returns>
        Protected Property Value(ByVal parentTrieIndex As Integer, ByVal key As TKey) As TValue
            Get
                ' A linked parent is replaced by its target, as in the setter.
                CheckParentTrieIndex(parentTrieIndex)
                Dim entryIndex As Integer = TryIndexOfCore(parentTrieIndex, key)
                Return If(entryIndex <> -1, _entries(GetTrieIndexFullScope(entryIndex)).Value, Nothing)
            End Get
            Set(ByVal value As TValue)
                ' The parent is not validated here; IndexOfCore resolves a linked parent but
                ' expects -1 or a live entry.
                Dim trieIndex As Integer = GetTrieIndexFullScope(IndexOfCore(parentTrieIndex, key))
                _entries(trieIndex).Value = value
            End Set
        End Property
        ''' <summary>
        ''' Returns the default value if at least one key is not found.
        ''' </summary>
        ''' <param name="keys">Array of keys.</param>
        ''' <returns>Value or default value.</returns>
        Protected Property Value(ByVal keys As TKey()) As TValue
            Get
                Dim entryIndex As Integer = TryIndexOf(-1, keys)
                ' TryIndexOf gives -1 for an empty keys array, so the getter returns Nothing
                ' rather than the root's value.
                Return If(entryIndex <> -1, _entries(GetTrieIndexFullScope(entryIndex)).Value, Nothing)
            End Get
            Set(ByVal value As TValue)
                Dim defaultParentTrieIndex As Integer = -1
                ' Creates the whole path. An empty keys array yields -1 and nothing is written,
                ' not even the root's value.
                Dim trieIndex As Integer = IndexOf(defaultParentTrieIndex, keys)
                If trieIndex <> -1 Then _entries(GetTrieIndexFullScope(trieIndex)).Value = value
            End Set
        End Property
        ''' <summary>
        ''' Returns the default value if at least one key is not found.
        ''' </summary>
        ''' <param name="parentTrieIndex">TrieIndex of the parent element, default is the root element.</param>
        ''' <param name="keys">Array of keys.</param>
        ''' <returns>Value or default value.</returns>
        Protected Property Value(ByVal parentTrieIndex As Integer, ByVal keys As TKey()) As TValue
            Get
                Dim entryIndex As Integer = TryIndexOf(parentTrieIndex, keys)
                Return If(entryIndex <> -1, _entries(GetTrieIndexFullScope(entryIndex)).Value, Nothing)
            End Get
            Set(ByVal value As TValue)
                ' IndexOf validates the parent, falling back to the root; an empty keys array
                ' yields that parent, which then gets the value unless it is -1.
                Dim trieIndex As Integer = IndexOf(parentTrieIndex, keys)
                If trieIndex <> -1 Then _entries(GetTrieIndexFullScope(trieIndex)).Value = value
            End Set
        End Property
        ''' <returns>Returns the value of the specified trieIndex.</returns>
        Protected Property Value(ByVal trieIndex As Integer) As TValue
            Get
                ' -1 reads the root, an index with a full-scope link reads its target, and any
                ' other invalid index gives Nothing.
                Return If(trieIndex = -1, _root.Value, (If(CheckTrieIndexFullScope(trieIndex), _entries(trieIndex).Value, Nothing)))
            End Get
            Set(ByVal value As TValue)
                If trieIndex = -1 Then
                    _root.Value = value
                ElseIf CheckTrieIndexFullScope(trieIndex) Then
                    ' trieIndex now names the target if the entry had a full-scope link.
                    _entries(trieIndex).Value = value
                End If
            End Set
        End Property
#End Region
#Region "Entry Structure"
        ''' <summary>
        ''' One node. Its slot index is its identity, and every reference to another node is a slot
        ''' index, -1 for none. A freed slot is an all-default Entry carrying only the next free
        ''' slot.
        ''' </summary>
        Protected Structure Entry
            ''' <summary>
            ''' Hash of Key computed at insertion or rename; Resize, Capacity growth and moves reuse
            ''' it instead of hashing the key again.
            ''' </summary>
            Public HashCode As Integer
            ''' <summary>
            ''' Next entry in the same bucket chain for a live entry, or the next free slot for a
            ''' freed one; -1 ends either list.
            ''' </summary>
            Public NextEntryIndex As Integer
            ''' <summary>
            ''' -1 for children of the root. Read-only, so Move builds a new Entry to change it.
            ''' </summary>
            Public ReadOnly ParentEntryIndex As Integer
            ''' <summary>
            ''' -1 for no children, a child index, or, below -1, a link encoded as (Not target) - 1
            ''' with bit 30 cleared for children-only scope. Example: target 0 stored full scope is
            ''' -2.
            ''' </summary>
            Public FirstChildEntryIndex As Integer
            ''' <summary>
            ''' -1 for the first child of its parent.
            ''' </summary>
            Public PreviousSiblingEntryIndex As Integer
            ''' <summary>
            ''' -1 for the last child of its parent.
            ''' </summary>
            Public NextSiblingEntryIndex As Integer
            ''' <summary>
            ''' Low 29 bits: index of the last child, meaningful only while FirstChildEntryIndex is
            ''' 0 or more. High 3 bits: the ignore-comparer flag and the two inheritance bits.
            ''' </summary>
            Public Register As Integer
            Public Key As TKey
            Public Value As TValue
            ''' <summary>
            ''' An all-default Entry, which CheckTrieIndex would treat as a freed slot.
            ''' </summary>
            Public Shared ReadOnly Empty As New Entry
            ''' <summary>
            ''' Builds a freed slot: only NextEntryIndex is set, so ParentEntryIndex and
            ''' FirstChildEntryIndex are 0.
            ''' </summary>
            Public Sub New(ByVal nextEntryIndex As Integer)
                Me.NextEntryIndex = nextEntryIndex
            End Sub
            ''' <summary>
            ''' Builds a live entry and appends it as the last child of parentEntryIndex, or of the
            ''' root for -1, updating the parent's first and last child and the old last child's
            ''' NextSiblingEntryIndex. The parent must be unlinked, since a link's value below -1
            ''' would be read as having children. Flags come from the parent's Register.
            ''' </summary>
            Public Sub New(ByVal trie As TrieCore(Of TKey, TValue), ByVal parentEntryIndex As Integer, ByVal entryIndex As Integer, ByVal hashCode As Integer, ByVal key As TKey, ByVal value As TValue, ByVal nextEntryIndex As Integer)
                Me.HashCode = hashCode
                Me.Key = key
                Me.Value = value
                Me.NextEntryIndex = nextEntryIndex
                Me.ParentEntryIndex = parentEntryIndex
                Me.FirstChildEntryIndex = -1
                Me.NextSiblingEntryIndex = -1
                If parentEntryIndex = -1 Then
                    'Root item
                    If trie._root.FirstChildEntryIndex = -1 Then
                        'no child
                        trie._root.FirstChildEntryIndex = entryIndex
                        Me.PreviousSiblingEntryIndex = -1
                    Else
                        'children
                        Me.PreviousSiblingEntryIndex = (trie._root.Register And ciLastChildEntryIndexMask)
                    End If
                    ' Descendant inheritance, alone or with children-only, gives the child all
                    ' three bits so its own children inherit again; children-only gives only the
                    ' ignore flag. With neither bit, Register stays 0.
                    Select Case trie._root.Register And ciIgnoreComparerInheritanceMask
                        Case ciIgnoreComparerInheritanceMask : Me.Register = ciIgnoreComparerMask
                        Case ciIgnoreComparerInheritanceDescendants : Me.Register = ciIgnoreComparerMask
                        Case ciIgnoreComparerInheritanceChildrenOnly : Me.Register = ciIgnoreComparerFlag
                    End Select
                    ' The new entry becomes the root's last child; the flag bits are kept.
                    trie._root.Register = (trie._root.Register And ciIgnoreComparerMask) Or entryIndex
                Else
                    If trie._entries(parentEntryIndex).FirstChildEntryIndex = -1 Then
                        'no child
                        trie._entries(parentEntryIndex).FirstChildEntryIndex = entryIndex
                        Me.PreviousSiblingEntryIndex = -1
                    Else
                        'children
                        Me.PreviousSiblingEntryIndex = (trie._entries(parentEntryIndex).Register And ciLastChildEntryIndexMask)
                    End If
                    Select Case trie._entries(parentEntryIndex).Register And ciIgnoreComparerInheritanceMask
                        Case ciIgnoreComparerInheritanceMask : Me.Register = ciIgnoreComparerMask
                        Case ciIgnoreComparerInheritanceDescendants : Me.Register = ciIgnoreComparerMask
                        Case ciIgnoreComparerInheritanceChildrenOnly : Me.Register = ciIgnoreComparerFlag
                    End Select
                    trie._entries(parentEntryIndex).Register = (trie._entries(parentEntryIndex).Register And ciIgnoreComparerMask) Or entryIndex
                End If
                ' The old last child now points forward to the new entry.
                If Me.PreviousSiblingEntryIndex <> -1 Then trie._entries(Me.PreviousSiblingEntryIndex).NextSiblingEntryIndex = entryIndex
            End Sub
            ''' <summary>
            ''' Used by Move to rebuild an entry under a new parent, since ParentEntryIndex is
            ''' read-only; the caller sets the sibling fields afterwards.
            ''' </summary>
            Private Sub New(ByVal hashCode As Int32, ByVal nextEntryIndex As Integer, ByVal key As TKey, ByVal value As TValue, ByVal parentEntryIndex As Integer, ByVal firstChildEntryIndex As Integer, ByVal register As Integer)
                Me.HashCode = hashCode
                Me.NextEntryIndex = nextEntryIndex
                Me.Key = key
                Me.Value = value
                Me.ParentEntryIndex = parentEntryIndex
                Me.FirstChildEntryIndex = firstChildEntryIndex
                Me.Register = register
            End Sub
            ''' <summary>
            ''' Puts entryIndex right after newPreviousSiblingEntryIndex among the children of
            ''' parentEntryIndex; -1 puts it first. The new next sibling is read after the entry is
            ''' unlinked. A new parent also means a new bucket, so the entry leaves the old parent's
            ''' chain and is pushed onto the new one. ParentEntryIndex is read-only, so a new Entry
            ''' is built.
            ''' </summary>
            Public Shared Sub Move(ByVal trie As TrieCore(Of TKey, TValue), ByVal entryIndex As Integer, ByVal parentEntryIndex As Integer, ByVal newPreviousSiblingEntryIndex As Integer)
                Dim entries() As Entry = trie._entries
                Dim movedEntry As Entry = entries(entryIndex)
                ' Placing the entry after itself keeps its current position.
                If newPreviousSiblingEntryIndex = entryIndex Then newPreviousSiblingEntryIndex = movedEntry.PreviousSiblingEntryIndex
                If parentEntryIndex = movedEntry.ParentEntryIndex Then
                    trie.FreeRelationships(entryIndex)
                Else
                    ' Buckets depend on the parent, so with a new parent the entry leaves the old
                    ' parent's chain and joins the new one. Free runs before the new chain's head
                    ' is read, so an entry whose old and new buckets coincide does not end up
                    ' pointing at itself.
                    Dim cap As Integer = entries.Length
                    Dim bucketIndex As Integer = GetBucketIndex(movedEntry.HashCode, parentEntryIndex, cap)
                    trie.Free(entryIndex, GetBucketIndex(movedEntry.HashCode, movedEntry.ParentEntryIndex, cap), True)
                    ' FirstChildEntryIndex and Register carry over, so the subtree and the flags
                    ' move along, and since the slot is kept the children's ParentEntryIndex stays
                    ' valid.
                    movedEntry = New Entry(movedEntry.HashCode, trie._buckets(bucketIndex), movedEntry.Key, movedEntry.Value, parentEntryIndex, movedEntry.FirstChildEntryIndex, movedEntry.Register)
                    trie._buckets(bucketIndex) = entryIndex
                End If
                'get next sibling
                Dim parentFirstChildEntryIndex As Integer = If(
                parentEntryIndex = -1,
                trie._root.FirstChildEntryIndex,
                entries(parentEntryIndex).FirstChildEntryIndex)
                ' Read after detaching: moving B after A in A, B, C finds C as the new next
                ' sibling, not B itself.
                Dim newNextSiblingEntryIndex As Integer = If(
                newPreviousSiblingEntryIndex = -1,
                parentFirstChildEntryIndex,
                entries(newPreviousSiblingEntryIndex).NextSiblingEntryIndex)
                movedEntry.PreviousSiblingEntryIndex = newPreviousSiblingEntryIndex
                movedEntry.NextSiblingEntryIndex = newNextSiblingEntryIndex
                entries(entryIndex) = movedEntry
                If newPreviousSiblingEntryIndex > -1 Then entries(newPreviousSiblingEntryIndex).NextSiblingEntryIndex = entryIndex
                If newNextSiblingEntryIndex > -1 Then entries(newNextSiblingEntryIndex).PreviousSiblingEntryIndex = entryIndex
                ' At either end of the list the parent's first or last child is updated, keeping
                ' the flag bits of Register.
                If parentEntryIndex = -1 Then
                    If newPreviousSiblingEntryIndex = -1 Then trie._root.FirstChildEntryIndex = entryIndex
                    If newNextSiblingEntryIndex = -1 Then trie._root.Register = (trie._root.Register And ciIgnoreComparerMask) Or entryIndex
                Else
                    If newPreviousSiblingEntryIndex = -1 Then entries(parentEntryIndex).FirstChildEntryIndex = entryIndex
                    If newNextSiblingEntryIndex = -1 Then entries(parentEntryIndex).Register = (entries(parentEntryIndex).Register And ciIgnoreComparerMask) Or entryIndex
                End If
            End Sub
            ''' <summary>
            ''' Pairs the key and value as stored, without following links.
            ''' </summary>
            Public Function ToKeyValuePair() As KeyValuePair(Of TKey, TValue)
                Return New KeyValuePair(Of TKey, TValue)(Key, Value)
            End Function
            Public Overrides Function ToString() As String
                Return String.Format("Parent: {0}, HashCode: {1}, Key: {2}, Value: {3}, Next: {4}", ParentEntryIndex, HashCode, If(CObj(Key), "Null"), If(CObj(Value), "Null"), NextEntryIndex)
            End Function
        End Structure
#End Region
#Region "Enumerators"
        ''' <summary>
        ''' Yields the children of a node in sibling order; negative indexes give the root's
        ''' children and a linked node gives its target's. As an iterator, the index is resolved
        ''' when enumeration starts, not at the call.
        ''' </summary>
        Protected Iterator Function GetChildren(ByVal parentTrieIndex As Integer) As IEnumerable(Of Integer)
            Dim childTrieIndex As Integer = If(
                parentTrieIndex < 0,
                _root.FirstChildEntryIndex,
                If(
                    CheckParentTrieIndex(parentTrieIndex),
                    _entries(parentTrieIndex).FirstChildEntryIndex,
                    -1))
            Do While childTrieIndex >= 0
                Yield childTrieIndex
                childTrieIndex = _entries(childTrieIndex).NextSiblingEntryIndex
            Loop
        End Function
        ''' <summary>
        ''' An iterator with no yield, giving an empty sequence.
        ''' </summary>
        Protected Shared Iterator Function GetDescendantsEmpty() As IEnumerable(Of Integer)
            Return
        End Function
        ''' <summary>
        ''' Post-order walk over entryIndex, its following siblings and all their descendants, each
        ''' child before its parent; the stack holds ancestors still to be yielded. Example: A with
        ''' children B and C gives B, C, A.
        ''' </summary>
        Protected Iterator Function GetDescendantsPostOrder(ByVal entryIndex As Integer) As IEnumerable(Of Integer)
            Dim itemsRemains As Stack(Of Integer) = Nothing
            Do
                Do While True
                    ' A linked entry with a non-empty target descends into the target's children
                    ' and is yielded itself after them. GetLinkedToParentTrieIndex may repair or
                    ' shorten links while the walk runs.
                    If _entries(entryIndex).FirstChildEntryIndex < -1 Then
                        Dim linkedToParentTrieIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
                        If _entries(linkedToParentTrieIndex).FirstChildEntryIndex > -1 Then
                            If itemsRemains Is Nothing Then itemsRemains = New Stack(Of Int32)
                            itemsRemains.Push(entryIndex)
                            entryIndex = _entries(linkedToParentTrieIndex).FirstChildEntryIndex
                            Continue Do
                        End If
                    End If
                    If _entries(entryIndex).FirstChildEntryIndex > -1 Then
                        If itemsRemains Is Nothing Then itemsRemains = New Stack(Of Int32)
                        itemsRemains.Push(entryIndex)
                        entryIndex = _entries(entryIndex).FirstChildEntryIndex
                        Continue Do
                    End If
                    Exit Do
                Loop
                ' After a yield, a next sibling starts a new descent; with none, the parent is
                ' popped and yielded; with nothing left the walk ends.
                Do While True
                    Yield entryIndex
                    If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then
                        entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                        Exit Do
                    ElseIf itemsRemains IsNot Nothing AndAlso itemsRemains.Count <> 0 Then
                        entryIndex = itemsRemains.Pop
                        Continue Do
                    End If
                    Return
                Loop
            Loop
        End Function
        ''' <summary>
        ''' Pre-order walk over entryIndex, its following siblings and all descendants, each parent
        ''' before its children. Example: A with children B and C gives A, B, C.
        ''' </summary>
        Protected Iterator Function GetDescendantsPreOrder(ByVal entryIndex As Integer) As IEnumerable(Of Integer)
            Dim itemRemains As New Stack(Of Integer)
            itemRemains.Push(entryIndex)
            Do While itemRemains.Count <> 0
                entryIndex = itemRemains.Pop
                Yield entryIndex
                ' The sibling is pushed before the child, so the child's subtree is popped and
                ' yielded first.
                If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then itemRemains.Push(_entries(entryIndex).NextSiblingEntryIndex)
                ' A linked entry's children are those of its target.
                If _entries(entryIndex).FirstChildEntryIndex < -1 Then entryIndex = GetLinkedToParentTrieIndex(entryIndex)
                If _entries(entryIndex).FirstChildEntryIndex > -1 Then itemRemains.Push(_entries(entryIndex).FirstChildEntryIndex)
            Loop
        End Function
        ''' <summary>
        ''' Level-order walk: each queue item is the head of a sibling list, the whole list is
        ''' yielded, and each member's first child goes into the next level's queue; a linked entry
        ''' contributes its target's children.
        ''' </summary>
        Protected Iterator Function GetDescendantsTraverse(ByVal entryIndex As Integer) As IEnumerable(Of Integer)
            Dim itemRemains As Queue(Of Integer)
            itemRemains = New Queue(Of Int32)
            itemRemains.Enqueue(entryIndex)
            Do While itemRemains.Count <> 0
                ' Collects the next generation while the current one is drained.
                Dim itemRemainsNext As New Queue(Of Int32)
                Do
                    entryIndex = itemRemains.Dequeue
                    Do While entryIndex > -1
                        Yield entryIndex
                        If _entries(entryIndex).FirstChildEntryIndex < -1 Then
                            Dim linkedToParentTriIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
                            If _entries(linkedToParentTriIndex).FirstChildEntryIndex > -1 Then itemRemainsNext.Enqueue(_entries(linkedToParentTriIndex).FirstChildEntryIndex)
                        Else
                            If _entries(entryIndex).FirstChildEntryIndex > -1 Then itemRemainsNext.Enqueue(_entries(entryIndex).FirstChildEntryIndex)
                        End If
                        entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                    Loop
                Loop While itemRemains.Count <> 0
                itemRemains = itemRemainsNext
            Loop
        End Function
        ''' <summary>
        ''' Yields the entries at one depth, 0 being the root's children, in the level order of
        ''' GetDescendantsTraverse. A depth below the deepest entry gives nothing, and a negative
        ''' level yields only -1, the root.
        ''' </summary>
        Protected Iterator Function GetGeneration(ByVal level As Integer) As IEnumerable(Of Integer)
            If level >= 0 Then
                Dim trieIndex As Integer = _root.FirstChildEntryIndex
                Dim itemRemains As New Queue(Of Integer)
                Dim levelCurrent As Integer
                itemRemains.Enqueue(trieIndex)
                Do While itemRemains.Count <> 0
                    ' Levels above the wanted one are only expanded: each sibling list's first
                    ' children, through links, form the next queue.
                    If levelCurrent <> level Then
                        Dim itemRemainsNext As New Queue(Of Int32)
                        Do
                            trieIndex = itemRemains.Dequeue
                            Do While trieIndex <> -1
                                If _entries(trieIndex).FirstChildEntryIndex < -1 Then
                                    Dim linkedToParentTrieIndex As Integer = GetLinkedToParentTrieIndex(trieIndex)
                                    If _entries(linkedToParentTrieIndex).FirstChildEntryIndex >= 0 Then itemRemainsNext.Enqueue(_entries(linkedToParentTrieIndex).FirstChildEntryIndex)
                                ElseIf _entries(trieIndex).FirstChildEntryIndex > -1 Then
                                    itemRemainsNext.Enqueue(_entries(trieIndex).FirstChildEntryIndex)
                                End If
                                trieIndex = _entries(trieIndex).NextSiblingEntryIndex
                            Loop
                        Loop While itemRemains.Count <> 0
                        itemRemains = itemRemainsNext
                        levelCurrent += 1
                    Else
                        Do While itemRemains.Count <> 0
                            trieIndex = itemRemains.Dequeue
                            Do While trieIndex <> -1
                                Yield trieIndex
                                trieIndex = _entries(trieIndex).NextSiblingEntryIndex
                            Loop
                        Loop
                        Exit Do
                    End If
                Loop
            Else
                ' The root's index stands for the level above the root's children.
                Yield -1
            End If
        End Function
        ''' <summary>
        ''' Same level walk as GetGeneration, yielding key and value pairs; a negative level yields
        ''' nothing. Values are those stored, not read through links.
        ''' </summary>
        Protected Iterator Function GetGenerationItems(ByVal level As Integer) As IEnumerable(Of KeyValuePair(Of TKey, TValue))
            If level >= 0 Then
                Dim trieIndex As Integer = _root.FirstChildEntryIndex
                Dim itemRemains As New Queue(Of Integer)
                Dim levelCurrent As Integer
                itemRemains.Enqueue(trieIndex)
                Do While itemRemains.Count <> 0
                    If levelCurrent <> level Then
                        Dim itemRemainsNext As New Queue(Of Int32)
                        Do
                            trieIndex = itemRemains.Dequeue
                            Do While trieIndex <> -1
                                If _entries(trieIndex).FirstChildEntryIndex < -1 Then
                                    Dim linkedToParentTrieIndex As Integer = GetLinkedToParentTrieIndex(trieIndex)
                                    If _entries(linkedToParentTrieIndex).FirstChildEntryIndex >= 0 Then itemRemainsNext.Enqueue(_entries(linkedToParentTrieIndex).FirstChildEntryIndex)
                                ElseIf _entries(trieIndex).FirstChildEntryIndex > -1 Then
                                    itemRemainsNext.Enqueue(_entries(trieIndex).FirstChildEntryIndex)
                                End If
                                trieIndex = _entries(trieIndex).NextSiblingEntryIndex
                            Loop
                        Loop While itemRemains.Count <> 0
                        itemRemains = itemRemainsNext
                        levelCurrent += 1
                    Else
                        Do While itemRemains.Count <> 0
                            trieIndex = itemRemains.Dequeue
                            Do While trieIndex <> -1
                                Yield _entries(trieIndex).ToKeyValuePair
                                trieIndex = _entries(trieIndex).NextSiblingEntryIndex
                            Loop
                        Loop
                        Exit Do
                    End If
                Loop
            End If
        End Function
        ''' <summary>
        ''' Same level walk as GetGeneration, yielding keys; a negative level yields nothing.
        ''' </summary>
        Protected Iterator Function GetGenerationKeys(ByVal level As Integer) As IEnumerable(Of TKey)
            If level >= 0 Then
                Dim trieIndex As Integer = _root.FirstChildEntryIndex
                Dim itemRemains As New Queue(Of Integer)
                Dim levelCurrent As Integer
                itemRemains.Enqueue(trieIndex)
                Do While itemRemains.Count <> 0
                    If levelCurrent <> level Then
                        Dim itemRemainsNext As New Queue(Of Int32)
                        Do
                            trieIndex = itemRemains.Dequeue
                            Do While trieIndex <> -1
                                If _entries(trieIndex).FirstChildEntryIndex < -1 Then
                                    Dim linkedToParentTrieIndex As Integer = GetLinkedToParentTrieIndex(trieIndex)
                                    If _entries(linkedToParentTrieIndex).FirstChildEntryIndex >= 0 Then itemRemainsNext.Enqueue(_entries(linkedToParentTrieIndex).FirstChildEntryIndex)
                                ElseIf _entries(trieIndex).FirstChildEntryIndex > -1 Then
                                    itemRemainsNext.Enqueue(_entries(trieIndex).FirstChildEntryIndex)
                                End If
                                trieIndex = _entries(trieIndex).NextSiblingEntryIndex
                            Loop
                        Loop While itemRemains.Count <> 0
                        itemRemains = itemRemainsNext
                        levelCurrent += 1
                    Else
                        Do While itemRemains.Count <> 0
                            trieIndex = itemRemains.Dequeue
                            Do While trieIndex <> -1
                                Yield _entries(trieIndex).Key
                                trieIndex = _entries(trieIndex).NextSiblingEntryIndex
                            Loop
                        Loop
                        Exit Do
                    End If
                Loop
            End If
        End Function
        ''' <summary>
        ''' Same level walk as GetGeneration, yielding stored values without following full-scope
        ''' links; a negative level yields nothing.
        ''' </summary>
        Protected Iterator Function GetGenerationValues(ByVal level As Integer) As IEnumerable(Of TValue)
            If level >= 0 Then
                Dim trieIndex As Integer = _root.FirstChildEntryIndex
                Dim itemRemains As New Queue(Of Integer)
                Dim levelCurrent As Integer
                itemRemains.Enqueue(trieIndex)
                Do While itemRemains.Count <> 0
                    If levelCurrent <> level Then
                        Dim itemRemainsNext As New Queue(Of Int32)
                        Do
                            trieIndex = itemRemains.Dequeue
                            Do While trieIndex <> -1
                                If _entries(trieIndex).FirstChildEntryIndex < -1 Then
                                    Dim linkedToParentTrieIndex As Integer = GetLinkedToParentTrieIndex(trieIndex)
                                    If _entries(linkedToParentTrieIndex).FirstChildEntryIndex >= 0 Then itemRemainsNext.Enqueue(_entries(linkedToParentTrieIndex).FirstChildEntryIndex)
                                ElseIf _entries(trieIndex).FirstChildEntryIndex > -1 Then
                                    itemRemainsNext.Enqueue(_entries(trieIndex).FirstChildEntryIndex)
                                End If
                                trieIndex = _entries(trieIndex).NextSiblingEntryIndex
                            Loop
                        Loop While itemRemains.Count <> 0
                        itemRemains = itemRemainsNext
                        levelCurrent += 1
                    Else
                        Do While itemRemains.Count <> 0
                            trieIndex = itemRemains.Dequeue
                            Do While trieIndex <> -1
                                Yield _entries(trieIndex).Value
                                trieIndex = _entries(trieIndex).NextSiblingEntryIndex
                            Loop
                        Loop
                        Exit Do
                    End If
                Loop
            End If
        End Function
        ''' <summary>
        ''' Yields each child's stored hash with its key and value, in sibling order; a linked node
        ''' gives its target's children.
        ''' </summary>
        Protected Iterator Function GetHashCodeKeyValueTuple(ByVal parentTrieIndex As Integer) As IEnumerable(Of (HashCode As Integer, Key As TKey, Value As TValue))
            Dim childTrieIndex As Integer = If(
                parentTrieIndex < 0,
                _root.FirstChildEntryIndex,
                If(
                    CheckParentTrieIndex(parentTrieIndex),
                    _entries(parentTrieIndex).FirstChildEntryIndex,
                    -1))
            Do While childTrieIndex >= 0
                Yield (_entries(childTrieIndex).HashCode, _entries(childTrieIndex).Key, _entries(childTrieIndex).Value)
                childTrieIndex = _entries(childTrieIndex).NextSiblingEntryIndex
            Loop
        End Function
        ''' <param name="parentTrieIndex">ParentTrieIndex.</param>
        Protected Iterator Function GetItems(ByVal parentTrieIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey, TValue))
            ' Key and value pairs of a node's children in sibling order; negative indexes give the
            ' root's children.
            Dim childTrieIndex As Integer = If(
                parentTrieIndex < 0,
                _root.FirstChildEntryIndex,
                If(
                    CheckParentTrieIndex(parentTrieIndex),
                    _entries(parentTrieIndex).FirstChildEntryIndex,
                    -1))
            Do While childTrieIndex >= 0
                Yield _entries(childTrieIndex).ToKeyValuePair
                childTrieIndex = _entries(childTrieIndex).NextSiblingEntryIndex
            Loop
        End Function
        ''' <summary>
        ''' Empty sequence of the path-keyed pair type that GetItems returns.
        ''' </summary>
        Protected Shared Iterator Function GetItemsEmpty() As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
            Return
        End Function
        ''' <summary>
        ''' Post-order like GetDescendantsPostOrder, yielding each entry's key path with its value.
        ''' listKeys holds the keys from the top down to the current entry, and currentLevel is the
        ''' position of the current key in it.
        ''' </summary>
        Protected Iterator Function GetItemsPostOrder(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
            Dim itemsRemains As Stack(Of Integer)
            Dim currentLevel As Integer
            Dim listKeys As List(Of TKey)
            itemsRemains = New Stack(Of Int32)
            ' Seeded with the full path of the starting entry, so paths are complete even when the
            ' walk starts deep in the trie.
            listKeys = New List(Of TKey)(GetPath(entryIndex))
            currentLevel = listKeys.Count - 1
            Do
                Do While True
                    If _entries(entryIndex).FirstChildEntryIndex < -1 Then
                        Dim linkedToParentTrieIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
                        If _entries(linkedToParentTrieIndex).FirstChildEntryIndex > -1 Then
                            itemsRemains.Push(entryIndex)
                            entryIndex = _entries(linkedToParentTrieIndex).FirstChildEntryIndex
                            ' Descending through a link puts the target's child key under the
                            ' linked entry, so paths show where the link sits rather than the
                            ' target's own place.
                            currentLevel += 1
                            If currentLevel = listKeys.Count Then
                                listKeys.Add(_entries(entryIndex).Key)
                            Else
                                listKeys(currentLevel) = _entries(entryIndex).Key
                            End If
                            Continue Do
                        End If
                    End If
                    If _entries(entryIndex).FirstChildEntryIndex > -1 Then
                        itemsRemains.Push(entryIndex)
                        entryIndex = _entries(entryIndex).FirstChildEntryIndex
                        currentLevel += 1
                        If currentLevel = listKeys.Count Then
                            listKeys.Add(_entries(entryIndex).Key)
                        Else
                            listKeys(currentLevel) = _entries(entryIndex).Key
                        End If
                        Continue Do
                    End If
                    Exit Do
                Loop
                Do While True
                    ' A fresh array per item holding only the keys up to the current depth, since
                    ' listKeys is reused and may hold keys left from deeper levels.
                    Dim keyPath() As TKey = New TKey(currentLevel) {}
                    listKeys.CopyTo(0, keyPath, 0, currentLevel + 1)
                    Yield New KeyValuePair(Of TKey(), TValue)(keyPath, _entries(entryIndex).Value)
                    If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then
                        entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                        ' A sibling sits at the same depth, so only the last key changes.
                        listKeys(currentLevel) = _entries(entryIndex).Key
                        Exit Do
                    ElseIf itemsRemains.Count <> 0 Then
                        entryIndex = itemsRemains.Pop
                        ' The popped parent's key is still in the slot above, so stepping up only
                        ' lowers the depth.
                        currentLevel -= 1
                        Continue Do
                    End If
                    Return
                Loop
            Loop
        End Function
        ''' <summary>
        ''' Pre-order like GetDescendantsPreOrder, yielding each key path with its value. Each stack
        ''' item pairs an entry with its depth slot in listKeys, since a pop can jump back up
        ''' several levels at once.
        ''' </summary>
        Protected Iterator Function GetItemsPreOrder(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
            Dim itemRemains As Stack(Of KeyValuePair(Of Integer, Integer))
            Dim currentLevel As Integer
            Dim listKeys As List(Of TKey)
            itemRemains = New Stack(Of KeyValuePair(Of Int32, Int32))
            listKeys = New List(Of TKey)(GetPath(entryIndex))
            itemRemains.Push(New KeyValuePair(Of Int32, Int32)(entryIndex, listKeys.Count - 1))
            Do While itemRemains.Count <> 0
                Dim kvp As KeyValuePair(Of Int32, Int32) = itemRemains.Pop
                Dim keyPath() As TKey
                currentLevel = kvp.Value
                keyPath = New TKey(currentLevel) {}
                entryIndex = kvp.Key
                ' A depth one past the end extends the list; otherwise the slot is overwritten,
                ' replacing a key left from another branch.
                If currentLevel = listKeys.Count Then
                    listKeys.Add(_entries(entryIndex).Key)
                Else
                    listKeys(currentLevel) = _entries(entryIndex).Key
                End If
                listKeys.CopyTo(0, keyPath, 0, currentLevel + 1)
                Yield New KeyValuePair(Of TKey(), TValue)(keyPath, _entries(entryIndex).Value)
                ' The sibling is pushed first, so the child subtree comes out first. Links are
                ' followed as in GetDescendantsPreOrder, and keys of a target's children follow
                ' the linked entry's path.
                If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then itemRemains.Push(New KeyValuePair(Of Int32, Int32)(_entries(entryIndex).NextSiblingEntryIndex, currentLevel))
                If _entries(entryIndex).FirstChildEntryIndex < -1 Then entryIndex = GetLinkedToParentTrieIndex(entryIndex)
                If _entries(entryIndex).FirstChildEntryIndex > -1 Then itemRemains.Push(New KeyValuePair(Of Int32, Int32)(_entries(entryIndex).FirstChildEntryIndex, currentLevel + 1))
            Loop
        End Function
        ''' <summary>
        ''' Level-order like GetDescendantsTraverse, yielding key paths with values.
        ''' </summary>
        Protected Iterator Function GetItemsTraverse(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
            Dim itemRemains As Queue(Of Integer)
            itemRemains = New Queue(Of Int32)
            itemRemains.Enqueue(entryIndex)
            Do While itemRemains.Count <> 0
                Dim itemRemainsNext As New Queue(Of Int32)
                Do
                    entryIndex = itemRemains.Dequeue
                    Do While entryIndex > -1
                        ' GetPath climbs stored parents for each item, so cost grows with depth,
                        ' and an entry reached through a link reports its own stored path rather
                        ' than one through the link.
                        Yield New KeyValuePair(Of TKey(), TValue)(GetPath(entryIndex), _entries(entryIndex).Value)
                        If _entries(entryIndex).FirstChildEntryIndex < -1 Then
                            Dim linkedToParentTriIndex As Integer = GetLinkedToParentTrieIndex(entryIndex)
                            If _entries(linkedToParentTriIndex).FirstChildEntryIndex > -1 Then itemRemainsNext.Enqueue(_entries(linkedToParentTriIndex).FirstChildEntryIndex)
                        Else
                            If _entries(entryIndex).FirstChildEntryIndex > -1 Then itemRemainsNext.Enqueue(_entries(entryIndex).FirstChildEntryIndex)
                        End If
                        entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                    Loop
                Loop While itemRemains.Count <> 0
                itemRemains = itemRemainsNext
            Loop
        End Function
        ''' <param name="parentTrieIndex">ParentTrieIndex.</param>
        Protected Iterator Function GetKeys(ByVal parentTrieIndex As Integer) As IEnumerable(Of TKey)
            ' Keys of a node's children in sibling order; negative indexes give the root's
            ' children.
            Dim childTrieIndex As Integer = If(
                parentTrieIndex < 0,
                _root.FirstChildEntryIndex,
                If(
                    CheckParentTrieIndex(parentTrieIndex),
                    _entries(parentTrieIndex).FirstChildEntryIndex,
                    -1))
            Do While childTrieIndex >= 0
                Yield _entries(childTrieIndex).Key
                childTrieIndex = _entries(childTrieIndex).NextSiblingEntryIndex
            Loop
        End Function
        ''' <param name="parentTrieIndex">ParentTrieIndex.</param>
        ''' <returns>Enumerator.</returns>
        Protected Iterator Function GetValues(ByVal parentTrieIndex As Integer) As IEnumerable(Of TValue)
            ' Stored values of a node's children in sibling order, without following full-scope
            ' links.
            Dim childTrieIndex As Integer = If(
                parentTrieIndex < 0,
                _root.FirstChildEntryIndex,
                If(
                    CheckParentTrieIndex(parentTrieIndex),
                    _entries(parentTrieIndex).FirstChildEntryIndex,
                    -1))
            Do While childTrieIndex >= 0
                Yield _entries(childTrieIndex).Value
                childTrieIndex = _entries(childTrieIndex).NextSiblingEntryIndex
            Loop
        End Function
#End Region
#Region "Abstract"
        ''' <summary>
        ''' Copy fills the instance returned here through CopyTo, which overwrites the counts, the
        ''' free list, the root and, when this trie has them, both arrays.
        ''' </summary>
        Protected MustOverride Function CreateInstance(ByVal defaultValue As TValue, ByVal capacity As Integer?, ByVal comparer As System.Collections.Generic.IEqualityComparer(Of TKey)) As TrieCore(Of TKey, TValue)
#End Region
    End Class
End Namespace
