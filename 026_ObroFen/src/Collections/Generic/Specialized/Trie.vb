' Stores an integer-keyed trie in flat arrays: every node is an Entry slot in _entries, and a hash
' on (key, parent slot) in _buckets finds a child in one probe instead of scanning siblings, while
' parent, first/last child and sibling indices keep the tree order for walks and moves. A node's
' slot number is its trie index, and -1 stands for the virtual _root, which owns the top-level
' children and a value of its own. IndexOf-style calls create missing nodes with the default value
' and grow the arrays through Resize, while TryIndexOf-style calls only read. Removed slots go
' onto a free list threaded through NextEntryIndex and are reused before new slots. A node may
' instead hold a link to another node, encoded as a negative FirstChildEntryIndex, so that child
' lookups and, in full scope, value reads are redirected to the target.
Imports System.Runtime.CompilerServices
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Common.Enums

Namespace Collections.Generic.Specialized
    Partial Public Class Trie(Of TValue)
        ''' <summary>
        ''' Clears bit 30 when a link target is encoded or decoded, so the scope flag stored in that
        ''' bit never becomes part of the target index.
        ''' </summary>
        Protected Const ciLinkedToMask As Integer = &HBFFFFFFF
        ''' <summary>
        ''' Multiplies the unsigned key in the bucket hash; its product with any unsigned 32-bit key
        ''' stays far enough below Long.MaxValue that adding the unsigned parent index cannot
        ''' overflow.
        ''' </summary>
        Protected Const clPreKeyMultiplier As Long = 718678369L
        ''' <summary>
        ''' Bits 31 and 30 together: a link value is always negative, so bit 31 is set, and seeing
        ''' both bits marks a link whose scope also redirects values.
        ''' </summary>
        Private Const ciFullScope As Integer = &HC0000000
        ''' <summary>
        ''' Bit 30 of an encoded link; LinkTo copies it from the scope argument, and
        ''' GetLinkedToParentTrieIndex keeps it when it shortens a link chain.
        ''' </summary>
        Private Const ciScopeFlag As Integer = &H40000000

        ''' <summary>
        ''' Heads of the hash chains, indexed by GetBucketIndex; -1 ends a chain. Every allocation
        ''' path here gives it the same length as _entries, and that shared length is the hash
        ''' modulus.
        ''' </summary>
        Protected _buckets() As Integer
        ''' <summary>
        ''' Number of live nodes, not counting _root. While the free list is empty, slots 0 to
        ''' _count - 1 are exactly the live ones, so _count is also the next unused slot.
        ''' </summary>
        Protected _count As Integer = 0
        ''' <summary>
        ''' Value given to every node that IndexOfCore creates; only the three-argument constructor
        ''' sets it.
        ''' </summary>
        Protected ReadOnly _defaultValue As TValue = Nothing
        ''' <summary>
        ''' Node storage; a slot's index is the node's trie index, and a slot whose ParentEntryIndex
        ''' and FirstChildEntryIndex are both 0 counts as free.
        ''' </summary>
        Protected _entries() As Entry
        ''' <summary>
        ''' Number of nodes currently holding a link; while it is zero, IndexOfCore and
        ''' TryIndexOfCore skip the link check on the parent.
        ''' </summary>
        Protected _linkToCount As Integer = 0
        ''' <summary>
        ''' Upper index of the arrays that Clear recreates; left at 0 when no capacity was given, in
        ''' which case Clear drops the arrays instead.
        ''' </summary>
        Protected ReadOnly _minBucketsIndex As Integer
        ''' <summary>
        ''' Head of the list of freed slots, chained through NextEntryIndex; -1 when there are none.
        ''' </summary>
        Protected _nextFreeEntryIndex As Integer = -1
        ''' <summary>
        ''' Virtual parent of the top-level nodes, kept outside _entries; a parent index of -1
        ''' refers to it, and it carries its own Value and child list.
        ''' </summary>
        Protected _root As Entry

        ''' <summary>
        ''' Creates an empty trie with no arrays; the first IndexOfCore call builds them through
        ''' Resize. The root's links start at -1 because a zeroed Entry would read as having child
        ''' 0.
        ''' </summary>
        Public Sub New()
            _root.FirstChildEntryIndex = -1
            _root.NextSiblingEntryIndex = -1
            _root.PreviousSiblingEntryIndex = -1
        End Sub

        ''' <summary>
        ''' Preallocates arrays sized by NearestBucketSize but adds no nodes.
        ''' </summary>
        Public Sub New(ByVal capacity As Integer)
            _root.FirstChildEntryIndex = -1
            _root.NextSiblingEntryIndex = -1
            _root.PreviousSiblingEntryIndex = -1

            ' Kept as an upper bound so Clear can rebuild arrays of the same size.
            _minBucketsIndex = NearestBucketSize(capacity) - 1
            ReDim _buckets(_minBucketsIndex)
            ' Buckets must read -1 (empty chain) before any entry is hashed in; filling every byte
            ' with 255 gives that value in each Integer.
            MemSet(_buckets, 255)
            ReDim _entries(_minBucketsIndex)
        End Sub

        ''' <summary>
        ''' Same as the three-argument form with autogenerateNodes True.
        ''' </summary>
        Public Sub New(ByVal capacity As Integer, ByVal initValue As TValue)
            Me.New(capacity, initValue, True)
        End Sub

        ''' <summary>
        ''' With autogenerateNodes, fills slots 0 to capacity - 1 with top-level nodes whose key
        ''' equals their slot, in order, all holding defaultValue. For capacity 3 this gives root
        ''' children in slots 0, 1, 2 with keys 0, 1, 2, so IndexOf(1) finds slot 1 without
        ''' allocating.
        ''' </summary>
        Public Sub New(ByVal capacity As Integer, ByVal defaultValue As TValue, ByVal autogenerateNodes As Boolean)
            _root.FirstChildEntryIndex = -1
            _root.NextSiblingEntryIndex = -1
            _root.PreviousSiblingEntryIndex = -1

            ' A zero capacity leaves the arrays unset for lazy creation and skips node generation.
            If capacity <> 0 Then
                _minBucketsIndex = NearestBucketSize(capacity) - 1
                ReDim _buckets(_minBucketsIndex)
                MemSet(_buckets, 255)
                ReDim _entries(_minBucketsIndex)

                If autogenerateNodes Then
                    For i As Integer = 0 To capacity - 1
                        ' Sibling links point at i - 1 and i + 1, so the first node's previous
                        ' sibling is already -1; the last node's next sibling is patched after the
                        ' loop.
                        _entries(i) = New Entry(i, defaultValue, -1, i - 1, i + 1, -1, -1, -1)
                        ' Hashes each new node into its bucket under parent -1, using the full
                        ' array length as modulus.
                        UpdateEntry(i, _entries.Length)
                    Next
                    _entries(capacity - 1).NextSiblingEntryIndex = -1
                    _root.FirstChildEntryIndex = 0
                    _root.LastChildEntryIndex = capacity - 1
                    ' Setting _count to capacity keeps the rule that, with an empty free list,
                    ' slot _count is the next unused one.
                    _count = capacity
                End If
            End If
            _defaultValue = defaultValue
        End Sub

        ''' <summary>
        ''' Reading returns the current slot count. Setting only ever grows: a value not above the
        ''' current length is ignored, and a larger one reallocates both arrays at
        ''' NearestBucketSize(value) and rebuilds every bucket chain for the new modulus.
        ''' </summary>
        Public Property Capacity As Integer
            Get
                If _entries IsNot Nothing Then Return _entries.Length
                Return 0
            End Get
            Set(value As Integer)
                If _entries Is Nothing Then
                    ' With no arrays yet there is nothing to rehash, so allocating is enough.
                    value = NearestBucketSize(value) - 1
                    ReDim _buckets(value)
                    MemSet(_buckets, 255)
                    ReDim _entries(value)
                Else
                    If _entries.Length < value Then
                        value = NearestBucketSize(value)
                        ReDim _buckets(value - 1)
                        MemSet(_buckets, 255)

                        ' Copies the slots unchanged, so trie indices, parent and sibling links
                        ' and the free list stay valid; only the bucket chains depend on the
                        ' length.
                        Dim entries((value - 1)) As Entry
                        Array.Copy(_entries, entries, _entries.Length)
                        _entries = entries

                        If _count <> 0 Then
                            ' Rehashes every live slot; freed slots keep their free-list links.
                            For i As Integer = 0 To _entries.Length - 1
                                If CheckTrieIndex(i) Then UpdateEntry(i, value)
                            Next
                        End If
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' Classifies a parent's child count as zero, one or many by looking at most at the first
        ''' child and its next sibling. A negative index means the root; an unknown or freed index
        ''' gives zero, and a linked node reports the children of its target.
        ''' </summary>
        Default Public ReadOnly Property Cardinality(ByVal parentTrieIndex As Integer) As enumCardinality
            Get
                Dim childEntryIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

                If childEntryIndex = -1 Then
                    Return enumCardinality.zero
                ElseIf _entries(childEntryIndex).NextSiblingEntryIndex = -1 Then
                    Return enumCardinality.one
                Else
                    Return enumCardinality.multi
                End If
            End Get
        End Property

        ''' <summary>
        ''' Validates a node for use as a parent. Through ByRef, a node that holds a link of either
        ''' scope is replaced by its resolved target before the liveness test, so callers go on
        ''' working with the target's index.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function CheckParentTrieIndex(ByRef parentTrieIndex As Integer) As Boolean
            If _count <> 0 AndAlso parentTrieIndex >= 0 AndAlso parentTrieIndex < _entries.Length Then
                ' FirstChildEntryIndex below -1 is an encoded link rather than a child.
                If _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then parentTrieIndex = GetLinkedToParentTrieIndex(parentTrieIndex)
                Return _entries(parentTrieIndex).ParentEntryIndex <> 0 OrElse _entries(parentTrieIndex).FirstChildEntryIndex <> 0
            End If
            Return False
        End Function

        ''' <summary>
        ''' Tells whether an index names a live node, without following links; freed slots are
        ''' rebuilt by Entry(nextEntryIndex) with both tested fields at 0, which is how they are
        ''' told apart from live ones.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function CheckTrieIndex(ByVal trieIndex As Integer) As Boolean
            Return _count <> 0 AndAlso trieIndex >= 0 AndAlso trieIndex < _entries.Length AndAlso (_entries(trieIndex).ParentEntryIndex <> 0 OrElse _entries(trieIndex).FirstChildEntryIndex <> 0)
        End Function

        ''' <summary>
        ''' Like CheckParentTrieIndex, but redirects only links carrying the full-scope flag, so
        ''' value access follows full links and stays on the node itself for the others.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function CheckTrieIndexFullScope(ByRef trieIndex As Integer) As Boolean
            If _count <> 0 AndAlso trieIndex >= 0 AndAlso trieIndex < _entries.Length Then
                Dim childEntryIndex As Integer = _entries(trieIndex).FirstChildEntryIndex

                If childEntryIndex < -1 AndAlso (childEntryIndex And ciFullScope) = ciFullScope Then trieIndex = GetLinkedToParentTrieIndex(trieIndex)

                Return _entries(trieIndex).ParentEntryIndex <> 0 OrElse _entries(trieIndex).FirstChildEntryIndex <> 0
            End If
            Return False
        End Function

        ''' <summary>
        ''' Resets to an empty trie, including the root's value. Arrays come back at the
        ''' constructor's capacity when one was given, otherwise they are dropped and Resize
        ''' recreates them on the next insert; _defaultValue is kept.
        ''' </summary>
        Public Sub Clear()
            ' Comparing _minBucketsIndex with Nothing is a test against 0.
            If _minBucketsIndex <> Nothing Then
                ReDim _buckets(_minBucketsIndex)
                MemSet(_buckets, 255)
                ReDim _entries(_minBucketsIndex)
            Else
                _entries = Nothing
                _buckets = Nothing
            End If

            _count = 0
            _linkToCount = 0
            _nextFreeEntryIndex = -1
            ' A fresh Entry rather than field resets, so the root's value and LastChildEntryIndex
            ' are cleared too.
            _root = New Entry With {
                .FirstChildEntryIndex = -1,
                .NextSiblingEntryIndex = -1,
                .PreviousSiblingEntryIndex = -1
            }
        End Sub

        ''' <summary>
        ''' Deletes every child subtree of a node, or everything when the index is negative.
        ''' CheckParentTrieIndex resolves links, so for a linked node the target's children are the
        ''' ones removed.
        ''' </summary>
        Public Sub Clear(ByVal parentTrieIndex As Integer)
            If parentTrieIndex < 0 Then
                Clear()
            ElseIf CheckParentTrieIndex(parentTrieIndex) Then
                Dim childEntryIndex As Integer

                ' RemoveAt detaches the first child and moves the parent's FirstChildEntryIndex on
                ' to its next sibling, so re-reading it each pass walks through all children until
                ' -1.
                Do
                    childEntryIndex = _entries(parentTrieIndex).FirstChildEntryIndex
                    If childEntryIndex = -1 Then Exit Do
                    RemoveAt(childEntryIndex)
                Loop
            End If
        End Sub

        ''' <summary>
        ''' Read-only tests: these use the Try lookups, so unlike IndexOf they never add the key or
        ''' path.
        ''' </summary>
        Public Function ContainsKey(ByVal key As Integer) As Boolean
            Return TryIndexOfCore(-1, key) <> -1
        End Function

        Public Function ContainsKey(ByVal parentTrieIndex As Integer, ByVal key As Integer) As Boolean
            Return TryIndexOfCore(parentTrieIndex, key) <> -1
        End Function

        ''' <summary>
        ''' For an empty or Nothing key array TryIndexOf returns the start index unchanged, so
        ''' starting from the root (-1) reports False.
        ''' </summary>
        Public Function ContainsPath(ByVal keys() As Integer) As Boolean
            Return TryIndexOf(-1, keys) <> -1
        End Function

        Public Function ContainsPath(ByVal parentTrieIndex As Integer, ByVal keys() As Integer) As Boolean
            Return TryIndexOf(parentTrieIndex, keys) <> -1
        End Function

        ''' <summary>
        ''' Duplicates the arrays and counters into a new trie; slots are copied as Entry values, so
        ''' a reference-type TValue is shared by both tries unless an fnCopyValue overload maps it.
        ''' </summary>
        Public Function Copy() As Trie(Of TValue)
            Return CopyTo(New Trie(Of TValue)())
        End Function

        ''' <summary>
        ''' Copies, then replaces the root's value and every node's value, in pre-order, with
        ''' fnCopyValue's result.
        ''' </summary>
        Public Function Copy(ByVal fnCopyValue As Func(Of TValue, TValue)) As Trie(Of TValue)
            Return UpdateValues(Copy(), fnCopyValue)
        End Function

        ''' <summary>
        ''' Same, but fnCopyValue also receives the trie index, -1 for the root.
        ''' </summary>
        Public Function Copy(ByVal fnCopyValue As Func(Of Integer, TValue, TValue)) As Trie(Of TValue)
            Return UpdateValues(Copy(), fnCopyValue)
        End Function

        ''' <summary>
        ''' Copies into an instance of a derived trie type, so subclasses can reuse it and keep
        ''' their own type. Entries are copied at the buckets' length, which relies on both arrays
        ''' having equal length.
        ''' </summary>
        Protected Function CopyTo(Of TTrie As Trie(Of TValue))(ByVal trie As TTrie) As TTrie
            If _buckets IsNot Nothing Then
                Dim bucketsLength As Integer = _buckets.Length

                ReDim trie._buckets(bucketsLength - 1)
                Array.Copy(_buckets, trie._buckets, bucketsLength)

                ReDim trie._entries(bucketsLength - 1)
                Array.Copy(_entries, trie._entries, bucketsLength)
            End If

            trie._count = _count
            trie._linkToCount = _linkToCount
            trie._nextFreeEntryIndex = _nextFreeEntryIndex
            trie._root = _root

            Return trie
        End Function

        ''' <summary>
        ''' Live nodes in the whole trie, root excluded.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return _count
            End Get
        End Property

        ''' <summary>
        ''' Counts direct children by walking the sibling chain from the first child; a negative
        ''' index counts the root's children, an invalid index gives 0, and a linked node counts its
        ''' target's children.
        ''' </summary>
        Public ReadOnly Property Count(ByVal parentTrieIndex As Integer) As Integer
            Get
                Dim children As Integer
                Dim childEntryIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

                While childEntryIndex >= 0
                    children += 1
                    childEntryIndex = _entries(childEntryIndex).NextSiblingEntryIndex
                End While
                Return children
            End Get
        End Property

        ''' <summary>
        ''' First child of a node, following links; -1 when it has none or the index fails
        ''' CheckParentTrieIndex, which includes every negative index.
        ''' </summary>
        Public ReadOnly Property FirstChildTrieIndex(ByVal parentTrieIndex As Integer) As Integer
            Get
                Return If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1)
            End Get
        End Property

        ''' <summary>
        ''' Removes an entry from its hash chain and, with includeRelationships, also splices it out
        ''' of its parent's child list. The entry must be in the given bucket's chain:
        ''' GetPreviousEntryIndex returns -1 both for the chain head and for a missing entry, and -1
        ''' is handled as the head.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Sub Free(ByVal entryIndex As Integer, ByVal bucketIndex As Integer, ByVal includeRelationships As Boolean)
            Dim previousEntryIndex As Integer = GetPreviousEntryIndex(bucketIndex, entryIndex)

            If previousEntryIndex = -1 Then
                _buckets(bucketIndex) = _entries(entryIndex).NextEntryIndex
            Else
                _entries(previousEntryIndex).NextEntryIndex = _entries(entryIndex).NextEntryIndex
            End If

            If includeRelationships Then FreeRelationships(entryIndex)
        End Sub

        ''' <summary>
        ''' Splices an entry out of its sibling list: the neighbours are joined, and when it was the
        ''' first or last child the parent's (or, for parent -1, the root's) FirstChildEntryIndex or
        ''' LastChildEntryIndex moves to the neighbour. The entry's own sibling fields are left as
        ''' they were; RemoveAt and Move overwrite them afterwards.
        ''' </summary>
        Private Sub FreeRelationships(ByVal entryIndex As Integer)
            Dim previousSiblingEntryIndex As Integer = _entries(entryIndex).PreviousSiblingEntryIndex
            Dim nextSiblingEntryIndex As Integer = _entries(entryIndex).NextSiblingEntryIndex
            Dim parentEntryIndex As Integer = _entries(entryIndex).ParentEntryIndex

            If previousSiblingEntryIndex <> -1 Then
                _entries(previousSiblingEntryIndex).NextSiblingEntryIndex = nextSiblingEntryIndex
            ElseIf parentEntryIndex = -1 Then
                _root.FirstChildEntryIndex = nextSiblingEntryIndex
            Else
                _entries(parentEntryIndex).FirstChildEntryIndex = nextSiblingEntryIndex
            End If

            If nextSiblingEntryIndex <> -1 Then
                _entries(nextSiblingEntryIndex).PreviousSiblingEntryIndex = previousSiblingEntryIndex
            ElseIf parentEntryIndex = -1 Then
                _root.LastChildEntryIndex = previousSiblingEntryIndex
            Else
                _entries(parentEntryIndex).LastChildEntryIndex = previousSiblingEntryIndex
            End If
        End Sub

        ''' <summary>
        ''' Bucket for a (key, parent) pair, reading both as unsigned 32-bit values, so parent -1
        ''' counts as 4294967295. For key 1, parent -1 and length 3: 718678369 + 4294967295 =
        ''' 5013645664, and 5013645664 Mod 3 = 1.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Shared Function GetBucketIndex(ByVal key As Integer, ByVal parentTrieIndex As Integer, ByVal length As Integer) As Integer
            Return CInt((clPreKeyMultiplier * (key And &HFFFFFFFFL) + (parentTrieIndex And &HFFFFFFFFL)) Mod length)
        End Function

        ''' <summary>
        ''' Same hash with the key part already multiplied by GetPreKey, so hashing one key under
        ''' many parents skips the multiplication.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Shared Function GetBucketIndex(ByVal preKey As Long, ByVal parentTrieIndex As Integer, ByVal length As Integer) As Integer
            Return CInt((preKey + (parentTrieIndex And &HFFFFFFFFL)) Mod length)
        End Function

        ''' <summary>
        ''' Enumerates trie indices below a node in the chosen order, starting from its first child;
        ''' a negative index means the whole trie. An invalid or childless node, or an order not
        ''' listed, yields the empty sequence.
        ''' </summary>
        Public Function GetDescendants(ByVal parentTrieIndex As Integer, ByVal orderMode As enumOrderMode) As IEnumerable(Of Integer)
            Dim childEntryIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))
            If childEntryIndex >= 0 Then
                Select Case orderMode
                    Case enumOrderMode.postOrder : Return GetDescendantsPostOrder(childEntryIndex)
                    Case enumOrderMode.preOrder : Return GetDescendantsPreOrder(childEntryIndex)
                    Case enumOrderMode.traverse : Return GetDescendantsTraverse(childEntryIndex)
                End Select
            End If

            Return GetDescendantsEmpty()
        End Function

        ''' <summary>
        ''' Walks one bucket's chain for the entry with this key under this parent; keys are kept
        ''' unique per parent, so the first match is the only one. Returns -1 when absent or before
        ''' any arrays exist.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function GetEntryIndex(ByVal key As Integer, ByVal bucketIndex As Integer, ByVal parentEntryIndex As Integer) As Integer
            If _entries IsNot Nothing Then
                Dim entryIndex As Integer = _buckets(bucketIndex)

                While entryIndex <> -1
                    If _entries(entryIndex).Key = key AndAlso _entries(entryIndex).ParentEntryIndex = parentEntryIndex Then Return entryIndex
                    entryIndex = _entries(entryIndex).NextEntryIndex
                End While
            End If
            Return -1
        End Function

        ''' <summary>
        ''' Same start and order selection as GetDescendants, but yields key paths with their
        ''' values.
        ''' </summary>
        Public Function GetItems(ByVal parentTrieIndex As Integer, ByVal orderMode As enumOrderMode) As IEnumerable(Of KeyValuePair(Of Integer(), TValue))
            Dim childEntryIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))
            If childEntryIndex >= 0 Then
                Select Case orderMode
                    Case enumOrderMode.postOrder : Return GetItemsPostOrder(childEntryIndex)
                    Case enumOrderMode.preOrder : Return GetItemsPreOrder(childEntryIndex)
                    Case enumOrderMode.traverse : Return GetItemsTraverse(childEntryIndex)
                End Select
            End If
            Return GetItemsEmpty()
        End Function

        ''' <summary>
        ''' Resolves the target of a linked node. A target may hold a link itself; the HashSet stops
        ''' the walk at a repeated node. On reaching a live non-link node after more than one hop,
        ''' the start's link is rewritten to point there directly, keeping its scope bit. If the
        ''' chain ends at a freed or out-of-range slot or loops, the start's link is dropped and the
        ''' start index returned.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function GetLinkedToParentTrieIndex(ByVal parentTrieIndex As Integer) As Integer
            If _count <> 0 Then
                Dim parentTrieIndices As HashSet(Of Integer) = Nothing
                ' Decodes the stored -target - 2: a stored -7 gives Not -7 = 6, minus 1 = 5. For a
                ' node that is not a link, -1 or a child index both decode to a negative value, so
                ' the loop is skipped and the index comes back unchanged.
                Dim linkedToParentTrieIndex As Integer = ((Not _entries(parentTrieIndex).FirstChildEntryIndex) - 1) And ciLinkedToMask
                Dim extraLookup As Boolean = False

                ' The same liveness test as CheckTrieIndex, written inline.
                Do While linkedToParentTrieIndex >= 0 AndAlso linkedToParentTrieIndex < _entries.Length AndAlso (_entries(linkedToParentTrieIndex).ParentEntryIndex <> 0 OrElse _entries(linkedToParentTrieIndex).FirstChildEntryIndex <> 0)
                    If _entries(linkedToParentTrieIndex).FirstChildEntryIndex < -1 Then
                        If parentTrieIndices Is Nothing Then parentTrieIndices = New HashSet(Of Integer)() From {parentTrieIndex}

                        If Not parentTrieIndices.Add(linkedToParentTrieIndex) Then Exit Do
                        linkedToParentTrieIndex = ((Not _entries(linkedToParentTrieIndex).FirstChildEntryIndex) - 1) And ciLinkedToMask
                        extraLookup = True
                    Else
                        ' The shortcut is written only after at least one intermediate link, so a
                        ' direct link is not rewritten.
                        If extraLookup Then
                            Dim flags As Integer = _entries(parentTrieIndex).FirstChildEntryIndex And ciScopeFlag
                            _entries(parentTrieIndex).FirstChildEntryIndex = (((Not linkedToParentTrieIndex) - 1) And ciLinkedToMask) Or flags
                        End If
                        Return linkedToParentTrieIndex
                    End If
                Loop

                ' Reached only when no live target was found.
                If _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then
                    _entries(parentTrieIndex).FirstChildEntryIndex = -1
                    _linkToCount -= 1
                End If
                Return parentTrieIndex
            End If

            Return parentTrieIndex
        End Function

        ''' <summary>
        ''' Public link resolution: for a scope other than full, any link is followed; for
        ''' enumTrieLinkedToScope.full only full-scope links are. Otherwise the index is returned as
        ''' given, invalid ones included.
        ''' </summary>
        Public Function GetLinkedToTrieIndex(ByVal trieIndex As Integer, ByVal scope As enumTrieLinkedToScope) As Integer
            If _count <> 0 AndAlso trieIndex >= 0 AndAlso trieIndex < _entries.Length AndAlso _entries(trieIndex).FirstChildEntryIndex < -1 AndAlso (scope <> enumTrieLinkedToScope.full OrElse (_entries(trieIndex).FirstChildEntryIndex And ciFullScope) = ciFullScope) Then
                Return GetLinkedToParentTrieIndex(trieIndex)
            End If

            Return trieIndex
        End Function

        ''' <summary>
        ''' Builds the key path from the top level down to a node by climbing ParentEntryIndex until
        ''' -1 and then reversing. Links are not followed; a freed or invalid index gives an empty
        ''' array.
        ''' </summary>
        Public Function GetPath(ByVal trieIndex As Integer) As Integer()
            Dim keys As New List(Of Integer)

            While CheckTrieIndex(trieIndex)
                keys.Add(_entries(trieIndex).Key)
                trieIndex = _entries(trieIndex).ParentEntryIndex
            End While
            keys.Reverse()

            Return keys.ToArray()
        End Function

        ''' <summary>
        ''' Key half of GetBucketIndex, for callers that hash one key under several parents.
        ''' </summary>
        Protected Shared Function GetPreKey(ByVal key As Integer) As Long
            Return clPreKeyMultiplier * (key And &HFFFFFFFFL)
        End Function

        ''' <summary>
        ''' Predecessor of an entry in its bucket chain, needed because chains are singly linked; -1
        ''' when the entry is the head or not in the chain.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function GetPreviousEntryIndex(ByVal bucketIndex As Integer, ByVal entryIndex As Integer) As Integer
            If _entries IsNot Nothing Then
                Dim currentEntryIndex As Integer = _buckets(bucketIndex)
                Dim previousEntryIndex As Integer = -1

                While currentEntryIndex <> -1
                    If currentEntryIndex = entryIndex Then Return previousEntryIndex

                    previousEntryIndex = currentEntryIndex
                    currentEntryIndex = _entries(previousEntryIndex).NextEntryIndex
                End While
            End If
            Return -1
        End Function

        ''' <summary>
        ''' Redirects to the target only for full-scope links, so value reads and writes land on the
        ''' target while children-only links keep their own value. The index must lie inside
        ''' _entries.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function GetTrieIndexFullScope(ByVal trieIndex As Integer) As Integer
            Dim entryIndex As Integer = _entries(trieIndex).FirstChildEntryIndex
            Return If(entryIndex < -1 AndAlso (entryIndex And ciFullScope) = ciFullScope, GetLinkedToParentTrieIndex(trieIndex), trieIndex)
        End Function

        ''' <summary>
        ''' Reads a top-level key's value, creating the node with the default value when missing;
        ''' returns the node's own trie index even when the value came from a full-scope target.
        ''' </summary>
        Public Function GetValue(ByVal key As Integer, ByRef value As TValue) As Integer
            Dim trieIndex As Integer = IndexOfCore(-1, key)

            value = _entries(GetTrieIndexFullScope(trieIndex)).Value
            Return trieIndex
        End Function

        Public Function GetValue(ByVal parentTrieIndex As Integer, ByVal key As Integer, ByRef value As TValue) As Integer
            ' An invalid parent falls back to the top level rather than failing.
            Dim trieIndex As Integer = IndexOfCore(If(CheckParentTrieIndex(parentTrieIndex), parentTrieIndex, -1), key)

            value = _entries(GetTrieIndexFullScope(trieIndex)).Value
            Return trieIndex
        End Function

        ''' <summary>
        ''' Creates the whole path if needed. IndexOf returns -1 only for an empty or Nothing path,
        ''' and then the root's value is read.
        ''' </summary>
        Public Function GetValue(ByVal keys() As Integer, ByRef value As TValue) As Integer
            Dim trieIndex As Integer = IndexOf(-1, keys)

            value = If(trieIndex = -1, _root.Value, _entries(GetTrieIndexFullScope(trieIndex)).Value)
            Return trieIndex
        End Function

        ''' <summary>
        ''' With a valid parent and an empty path, IndexOf returns the parent, resolved through any
        ''' link, and its value is read.
        ''' </summary>
        Public Function GetValue(ByVal parentTrieIndex As Integer, ByVal keys() As Integer, ByRef value As TValue) As Integer
            Dim trieIndex As Integer = IndexOf(parentTrieIndex, keys)

            value = If(trieIndex = -1, _root.Value, _entries(GetTrieIndexFullScope(trieIndex)).Value)
            Return trieIndex
        End Function

        ''' <summary>
        ''' True when ancestorTrieIndex is met by climbing parents from trieIndex; the node itself
        ''' does not count, and an ancestor of -1 matches every node because each climb ends at -1.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function IsAncestor(ByVal ancestorTrieIndex As Integer, ByVal trieIndex As Integer) As Boolean
            While trieIndex > -1
                trieIndex = _entries(trieIndex).ParentEntryIndex
                If trieIndex = ancestorTrieIndex Then Return True
            End While
            Return False
        End Function

        ''' <summary>
        ''' Children are looked for on the link target, since CheckParentTrieIndex resolves links.
        ''' </summary>
        Public Function HasChildren(ByVal parentTrieIndex As Integer) As Boolean
            Return CheckParentTrieIndex(parentTrieIndex) AndAlso _entries(parentTrieIndex).FirstChildEntryIndex <> -1
        End Function

        ''' <summary>
        ''' Get-or-add: the IndexOf overloads create missing nodes, unlike TryIndexOf.
        ''' </summary>
        Public Function IndexOf(ByVal key As Integer) As Integer
            Return IndexOfCore(-1, key)
        End Function

        ''' <summary>
        ''' An invalid parent is replaced by -1 and a linked parent by its target, and the caller
        ''' sees the replacement through ByRef.
        ''' </summary>
        Public Function IndexOf(ByRef parentTrieIndex As Integer, ByVal key As Integer) As Integer
            If Not CheckParentTrieIndex(parentTrieIndex) Then parentTrieIndex = -1
            Return IndexOfCore(parentTrieIndex, key)
        End Function

        ''' <summary>
        ''' isNew comes from comparing _count before and after, since IndexOfCore increments it only
        ''' when it adds a node. The parent is passed on unchecked.
        ''' </summary>
        Public Function IndexOf(ByVal parentTrieIndex As Integer, ByVal key As Integer, ByRef isNew As Boolean) As Integer
            Dim count As Integer = _count
            Dim trieIndex As Integer = IndexOfCore(parentTrieIndex, key)
            isNew = _count <> count
            Return trieIndex
        End Function

        Public Function IndexOf(ByVal keys() As Integer) As Integer
            Dim parentTrieIndex As Integer = -1
            Return IndexOf(parentTrieIndex, keys)
        End Function

        ''' <summary>
        ''' Creates each missing node along the path and returns the last one; between steps the
        ''' previous node is resolved through any link, and parentTrieIndex ends holding the parent
        ''' used for the final key. For keys {4, 9} from the root, node 4 is found or added under
        ''' -1, then 9 under node 4 or its link target. An empty or Nothing path returns the
        ''' validated parent.
        ''' </summary>
        Public Function IndexOf(ByRef parentTrieIndex As Integer, ByVal keys() As Integer) As Integer
            Dim keysLength As Integer = If(keys Is Nothing, 0, keys.Length)

            If Not CheckParentTrieIndex(parentTrieIndex) Then parentTrieIndex = -1
            If keysLength <> 0 Then
                Dim trieIndex As Integer = IndexOfCore(parentTrieIndex, keys(0))
                For keyIndex As Integer = 1 To keysLength - 1
                    parentTrieIndex = GetLinkedToParentTrieIndex(trieIndex)
                    trieIndex = IndexOfCore(parentTrieIndex, keys(keyIndex))
                Next keyIndex
                Return trieIndex
            End If
            Return parentTrieIndex
        End Function

        ''' <summary>
        ''' Core get-or-add for one key under one parent, after swapping a linked parent for its
        ''' target. A missing node takes the head of the free list if there is one, else slot
        ''' _count; if that slot is past the end, Resize grows the arrays and the bucket is
        ''' recomputed because the modulus changed. The new node becomes the parent's last child and
        ''' the front of its bucket chain.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function IndexOfCore(ByVal parentTrieIndex As Integer, ByVal key As Integer) As Integer
            If _linkToCount <> 0 AndAlso _entries IsNot Nothing AndAlso parentTrieIndex >= 0 AndAlso parentTrieIndex < _entries.Length AndAlso _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then parentTrieIndex = GetLinkedToParentTrieIndex(parentTrieIndex)

            ' With no arrays yet, Resize creates 3-slot arrays and returns 3.
            Dim length As Integer = If(_entries Is Nothing, Resize(), _entries.Length)
            Dim bucketIndex As Integer = GetBucketIndex(key, parentTrieIndex, length)
            Dim entryIndex As Integer = GetEntryIndex(key, bucketIndex, parentTrieIndex)

            If entryIndex = -1 Then
                If _nextFreeEntryIndex > -1 Then
                    entryIndex = _nextFreeEntryIndex
                    _nextFreeEntryIndex = _entries(entryIndex).NextEntryIndex
                Else
                    ' Slot _count is unused here, because with the free list empty, slots 0 to
                    ' _count - 1 are all live.
                    entryIndex = _count
                    If length = _count Then
                        length = Resize()
                        bucketIndex = GetBucketIndex(key, parentTrieIndex, length)
                    End If
                End If

                ' The Entry constructor wires the node into the parent's child list and takes the
                ' old bucket head as its chain successor.
                _entries(entryIndex) = New Entry(Me, parentTrieIndex, entryIndex, key, _defaultValue, _buckets(bucketIndex))
                _buckets(bucketIndex) = entryIndex
                _count += 1
            End If
            Return entryIndex
        End Function

        ''' <summary>
        ''' Key of a live node, or 0 for an invalid index; links are not followed.
        ''' </summary>
        Public ReadOnly Property Key(ByVal trieIndex As Integer) As Integer
            Get
                Return If(CheckTrieIndex(trieIndex), _entries(trieIndex).Key, Nothing)
            End Get
        End Property

        ''' <summary>
        ''' Last child of a node or, for -1, of the root. Clear leaves the root's
        ''' LastChildEntryIndex at 0 rather than -1, so FirstChildEntryIndex decides whether the
        ''' root has children.
        ''' </summary>
        Public ReadOnly Property LastChildTrieIndex(ByVal parentTrieIndex As Integer) As Integer
            Get
                If parentTrieIndex = -1 Then
                    Return If(_root.FirstChildEntryIndex = -1, -1, _root.LastChildEntryIndex)
                Else
                    Return If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).LastChildEntryIndex, -1)
                End If
            End Get
        End Property

        ''' <summary>
        ''' Makes a childless node redirect child lookups, and with full scope also values, to
        ''' another node. Both indices go through CheckParentTrieIndex by reference, so an existing
        ''' link on either is resolved first and the stored target is not itself a link at that
        ''' moment; rootTrieIndex keeps the original. A node with children, or one already linked
        ''' elsewhere, gives False; re-linking to the same target gives True and can only add full
        ''' scope.
        ''' </summary>
        Public Function LinkTo(ByVal trieIndex As Integer, ByVal linkedToTrieIndex As Integer, ByVal scope As enumTrieLinkedToScope) As Boolean
            Dim rootTrieIndex As Integer = trieIndex
            ' Only bit 30 of the scope value matters here.
            Dim flagScope As Integer = scope And ciScopeFlag

            If CheckParentTrieIndex(trieIndex) AndAlso CheckParentTrieIndex(linkedToTrieIndex) Then
                Dim childEntryIndex As Integer = _entries(trieIndex).FirstChildEntryIndex

                If trieIndex = rootTrieIndex Then
                    If childEntryIndex <> -1 Then Return False

                    ' Stored as -target - 2 with bit 30 cleared, then the scope bit added.
                    _entries(trieIndex).FirstChildEntryIndex = (((Not linkedToTrieIndex) - 1) And ciLinkedToMask) Or flagScope
                    ' A full-scope node's own value is no longer read, so it is cleared.
                    If flagScope Then _entries(trieIndex).Value = Nothing

                    _linkToCount += 1
                    Return True
                ElseIf trieIndex = linkedToTrieIndex Then
                    If flagScope AndAlso (childEntryIndex And ciScopeFlag) = 0 Then
                        ' Upgrades an existing link to full scope by setting bit 30; the target
                        ' part stays the same.
                        _entries(rootTrieIndex).FirstChildEntryIndex = ((Not linkedToTrieIndex) - 1) Or ciScopeFlag
                        _entries(rootTrieIndex).Value = Nothing
                    End If
                    Return True
                End If
            End If
            Return False
        End Function

        ''' <summary>
        ''' Moves a node, with its subtree, to just after another node, adopting that node's parent.
        ''' A new parent must not be the node or one of its descendants and must not already have a
        ''' child with the same key, which keeps keys unique per parent.
        ''' </summary>
        Public Function MoveAfter(ByVal trieIndex As Integer, ByVal newPreviousSiblingTrieIndex As Integer) As Boolean
            If CheckTrieIndex(trieIndex) AndAlso CheckTrieIndex(newPreviousSiblingTrieIndex) Then
                Dim parentTrieIndex As Integer = _entries(newPreviousSiblingTrieIndex).ParentEntryIndex
                ' An unchanged parent skips the other checks: the key is already unique there and
                ' no cycle can form.
                If parentTrieIndex = _entries(trieIndex).ParentEntryIndex OrElse (parentTrieIndex <> trieIndex AndAlso Not IsAncestor(trieIndex, parentTrieIndex) AndAlso TryIndexOfCore(parentTrieIndex, _entries(trieIndex).Key) = -1) Then
                    Entry.Move(Me, trieIndex, parentTrieIndex, newPreviousSiblingTrieIndex)
                    Return True
                End If
            End If
            Return False
        End Function

        ''' <summary>
        ''' Same rules as MoveAfter, inserting after the target's current previous sibling; -1 there
        ''' places the node first.
        ''' </summary>
        Public Function MoveBefore(ByVal trieIndex As Integer, ByVal newNextSiblingTrieIndex As Integer) As Boolean
            If CheckTrieIndex(trieIndex) AndAlso CheckTrieIndex(newNextSiblingTrieIndex) Then
                Dim parentTrieIndex As Integer = _entries(newNextSiblingTrieIndex).ParentEntryIndex
                If parentTrieIndex = _entries(trieIndex).ParentEntryIndex OrElse (parentTrieIndex <> trieIndex AndAlso Not IsAncestor(trieIndex, parentTrieIndex) AndAlso TryIndexOfCore(parentTrieIndex, _entries(trieIndex).Key) = -1) Then
                    Entry.Move(Me, trieIndex, parentTrieIndex, _entries(newNextSiblingTrieIndex).PreviousSiblingEntryIndex)
                    Return True
                End If
            End If
            Return False
        End Function

        ''' <summary>
        ''' Parent of a live node; -1 both for top-level nodes and for invalid indices.
        ''' </summary>
        Public ReadOnly Property ParentTrieIndex(ByVal trieIndex As Integer) As Integer
            Get
                Return If(CheckTrieIndex(trieIndex), _entries(trieIndex).ParentEntryIndex, -1)
            End Get
        End Property

        ''' <summary>
        ''' Removal goes through the Try lookups, so a missing key or path creates nothing and ends
        ''' in RemoveAt(-1), which returns False.
        ''' </summary>
        Public Function Remove(ByVal key As Integer) As Boolean
            Return RemoveAt(TryIndexOfCore(-1, key))
        End Function

        Public Function Remove(ByVal parentTrieIndex As Integer, ByVal key As Integer) As Boolean
            Return RemoveAt(TryIndexOfCore(parentTrieIndex, key))
        End Function

        Public Function Remove(ByVal keys() As Integer) As Boolean
            Return RemoveAt(TryIndexOf(-1, keys))
        End Function

        Public Function Remove(ByVal parentTrieIndex As Integer, ByVal keys() As Integer) As Boolean
            Return RemoveAt(TryIndexOf(parentTrieIndex, keys))
        End Function

        ''' <summary>
        ''' Deletes a node and its whole subtree without recursion, using a stack. Only the node
        ''' asked for is spliced out of its parent's child list; descendants are freed without
        ''' splicing, and their next siblings are pushed so whole child lists are covered, while the
        ''' starting node's own siblings are left alone. Returns False when the index is not a live
        ''' node.
        ''' </summary>
        Public Function RemoveAt(ByVal trieIndex As Integer) As Boolean
            Dim deteachFlag As Boolean = True
            Dim entriesLength As Integer = If(_entries Is Nothing, 0, _entries.Length)
            Dim parentTrieIndices As New Stack(Of Integer)

            parentTrieIndices.Push(trieIndex)

            Do While parentTrieIndices.Count <> 0
                trieIndex = parentTrieIndices.Pop()
                If Not CheckTrieIndex(trieIndex) Then Continue Do

                Dim parent As Entry = _entries(trieIndex)
                ' The bucket must come from the stored key and parent before the slot is
                ' overwritten.
                Dim bucketIndex As Integer = GetBucketIndex(parent.Key, parent.ParentEntryIndex, entriesLength)

                ' A link node has no real children to push, but it leaves the link count.
                If parent.FirstChildEntryIndex < -1 Then
                    _linkToCount -= 1
                ElseIf parent.FirstChildEntryIndex > -1 Then
                    parentTrieIndices.Push(parent.FirstChildEntryIndex)
                End If
                Free(trieIndex, bucketIndex, deteachFlag)
                ' The zeroed Entry marks the slot free for CheckTrieIndex and makes it the new
                ' head of the free list.
                _entries(trieIndex) = New Entry(_nextFreeEntryIndex)
                _nextFreeEntryIndex = trieIndex
                _count -= 1
                If deteachFlag Then
                    deteachFlag = False
                Else
                    If parent.NextSiblingEntryIndex <> -1 Then parentTrieIndices.Push(parent.NextSiblingEntryIndex)
                End If
            Loop

            ' deteachFlag turns False only after the first node is freed, so this reports whether
            ' anything was removed.
            Return Not deteachFlag
        End Function

        ''' <summary>
        ''' Creates 3-slot arrays on first use; afterwards grows to the next size on a fixed ladder
        ''' chosen by the current count, each step a little over double (3 to 7, 7 to 17). A count
        ''' not on the ladder returns the current length unchanged. Growing rehashes slots 0 to
        ''' _count - 1, all live because IndexOfCore calls this only with an empty free list.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function Resize() As Integer
            Dim length As Integer

            If _entries Is Nothing Then
                _buckets = {-1, -1, -1}
                _entries = {
                    New Entry(),
                    New Entry(),
                    New Entry()
                }
                Return 3
            End If

            Select Case _count
                Case 3 : length = 7
                Case 7 : length = 17
                Case 17 : length = 37
                Case 37 : length = 79
                Case 79 : length = 163
                Case 163 : length = 331
                Case 331 : length = 673
                Case 673 : length = 1361
                Case 1361 : length = 2729
                Case 2729 : length = 5471
                Case 5471 : length = 10949
                Case 10949 : length = 21911
                Case 21911 : length = 43853
                Case 43853 : length = 87719
                Case 87719 : length = 175447
                Case 175447 : length = 350899
                Case 350899 : length = 701819
                Case 701819 : length = 1403641
                Case 1403641 : length = 2807303
                Case 2807303 : length = 5614657
                Case 5614657 : length = 11229331
                Case 11229331 : length = 22458671
                Case 22458671 : length = 44917381
                Case 44917381 : length = 89478481
                Case 89478481 : length = Integer.MaxValue
                Case Else : Return _entries.Length
            End Select

            ReDim _buckets(length - 1)
            MemSet(_buckets, 255)

            Dim entries(length - 1) As Entry
            Array.Copy(_entries, entries, _entries.Length)
            _entries = entries

            ' Every count on the ladder is odd, so the paired loop covers slots 0 to _count - 2
            ' and the last slot is hashed after it.
            For i As Integer = 0 To _count - 2 Step 2
                UpdateEntry(i, length)
                UpdateEntry(i + 1, length)
            Next

            UpdateEntry(_count - 1, length)

            Return length
        End Function

        ''' <summary>
        ''' Moves a node with its subtree to the end of another parent's child list, -1 meaning the
        ''' top level. Rejected when the parent is unchanged, is the node itself or one of its
        ''' descendants, or already has a child with this key; a linked new parent is replaced by
        ''' its target.
        ''' </summary>
        Public Function SetParentTrieIndex(ByVal trieIndex As Integer, ByVal newParentTrieIndex As Integer) As Boolean
            If CheckTrieIndex(trieIndex) Then
                If newParentTrieIndex = -1 OrElse CheckParentTrieIndex(newParentTrieIndex) Then
                    If newParentTrieIndex <> _entries(trieIndex).ParentEntryIndex AndAlso trieIndex <> newParentTrieIndex AndAlso Not IsAncestor(trieIndex, newParentTrieIndex) AndAlso TryIndexOfCore(newParentTrieIndex, _entries(trieIndex).Key) = -1 Then
                        Entry.Move(Me, trieIndex, newParentTrieIndex, LastChildTrieIndex(newParentTrieIndex))
                        Return True
                    End If
                End If
            End If
            Return False
        End Function

        ''' <summary>
        ''' Read-only lookups: value is left untouched and -1 returned when the key or path is
        ''' missing, and a full-scope link supplies the target's value.
        ''' </summary>
        Public Function TryGetValue(ByVal key As Integer, ByRef value As TValue) As Integer
            Dim trieIndex As Integer = TryIndexOfCore(-1, key)

            If trieIndex <> -1 Then value = _entries(GetTrieIndexFullScope(trieIndex)).Value
            Return trieIndex
        End Function

        Public Function TryGetValue(ByVal parentTrieIndex As Integer, ByVal key As Integer, ByRef value As TValue) As Integer
            Dim trieIndex As Integer = TryIndexOfCore(parentTrieIndex, key)

            If trieIndex <> -1 Then value = _entries(GetTrieIndexFullScope(trieIndex)).Value
            Return trieIndex
        End Function

        Public Function TryGetValue(ByVal keys() As Integer, ByRef value As TValue) As Integer
            Dim trieIndex As Integer = TryIndexOf(-1, keys)

            If trieIndex <> -1 Then value = _entries(GetTrieIndexFullScope(trieIndex)).Value
            Return trieIndex
        End Function

        Public Function TryGetValue(ByVal parentTrieIndex As Integer, ByVal keys() As Integer, ByRef value As TValue) As Integer
            Dim trieIndex As Integer = TryIndexOf(parentTrieIndex, keys)

            If trieIndex <> -1 Then value = _entries(GetTrieIndexFullScope(trieIndex)).Value
            Return trieIndex
        End Function

        Public Function TryIndexOf(ByVal key As Integer) As Integer
            Return TryIndexOfCore(-1, key)
        End Function

        Public Function TryIndexOf(ByVal parentTrieIndex As Integer, ByVal key As Integer) As Integer
            Return TryIndexOfCore(parentTrieIndex, key)
        End Function

        Public Function TryIndexOf(ByVal keys() As Integer) As Integer
            Return TryIndexOf(-1, keys)
        End Function

        ''' <summary>
        ''' Follows existing nodes only, stopping with -1 at the first missing key, with
        ''' TryIndexOfCore resolving links at each step. An empty or Nothing path returns
        ''' parentTrieIndex unchecked.
        ''' </summary>
        Public Function TryIndexOf(ByVal parentTrieIndex As Integer, ByVal keys() As Integer) As Integer
            Dim keysLength As Integer = If(keys Is Nothing, 0, keys.Length)

            If keysLength <> 0 Then
                For keyIndex As Integer = 0 To keysLength - 1
                    parentTrieIndex = TryIndexOfCore(parentTrieIndex, keys(keyIndex))
                    If parentTrieIndex = -1 Then Return -1
                Next keyIndex
            End If
            Return parentTrieIndex
        End Function

        ''' <summary>
        ''' Lookup without insertion: the same link resolution and hash as IndexOfCore, but -1 when
        ''' the node or the arrays are missing.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function TryIndexOfCore(ByVal parentTrieIndex As Integer, ByVal key As Integer) As Integer
            If _linkToCount <> 0 AndAlso _entries IsNot Nothing AndAlso parentTrieIndex >= 0 AndAlso parentTrieIndex < _entries.Length AndAlso _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then parentTrieIndex = GetLinkedToParentTrieIndex(parentTrieIndex)
            If _entries IsNot Nothing Then
                Dim length As Integer = _entries.Length
                Dim bucketIndex As Integer = GetBucketIndex(key, parentTrieIndex, length)
                Return GetEntryIndex(key, bucketIndex, parentTrieIndex)
            End If
            Return -1
        End Function

        ''' <summary>
        ''' Removes a node's link, leaving a childless node; a value cleared by a full-scope LinkTo
        ''' stays cleared.
        ''' </summary>
        Public Sub Unlink(ByVal trieIndex As Integer)
            If CheckTrieIndex(trieIndex) AndAlso _entries(trieIndex).FirstChildEntryIndex < -1 Then
                _entries(trieIndex).FirstChildEntryIndex = -1
                _linkToCount -= 1
            End If
        End Sub

        ''' <summary>
        ''' Pushes an entry onto the front of its bucket chain for the given modulus; every caller
        ''' resets the buckets first, so chains are rebuilt from scratch.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Sub UpdateEntry(ByVal entryIndex As Integer, ByVal length As Integer)
            Dim bucketIndex As Integer = GetBucketIndex(_entries(entryIndex).Key, _entries(entryIndex).ParentEntryIndex, length)

            _entries(entryIndex).NextEntryIndex = _buckets(bucketIndex)
            _buckets(bucketIndex) = entryIndex
        End Sub

        ''' <summary>
        ''' Applies fnCopyValue to the root's value, then to every node in pre-order; Nothing leaves
        ''' the trie unchanged. Results are written into the entries array taken before the loop.
        ''' </summary>
        Protected Shared Function UpdateValues(Of TTrie As Trie(Of TValue))(ByVal trie As TTrie, ByVal fnCopyValue As Func(Of TValue, TValue)) As TTrie
            If fnCopyValue IsNot Nothing Then
                Dim entries As Entry() = trie._entries

                trie._root.Value = fnCopyValue.Invoke(trie._root.Value)
                For Each trieIndex As Integer In trie.GetDescendants(-1, enumOrderMode.preOrder)
                    entries(trieIndex).Value = fnCopyValue.Invoke(entries(trieIndex).Value)
                Next
            End If
            Return trie
        End Function

        ''' <summary>
        ''' Same, with the trie index passed as well, -1 for the root.
        ''' </summary>
        Protected Shared Function UpdateValues(Of TTrie As Trie(Of TValue))(ByVal trie As TTrie, ByVal fnCopyValue As Func(Of Integer, TValue, TValue)) As TTrie
            If fnCopyValue IsNot Nothing Then
                Dim entries As Entry() = trie._entries

                trie._root.Value = fnCopyValue.Invoke(-1, trie._root.Value)
                For Each trieIndex As Integer In trie.GetDescendants(-1, enumOrderMode.preOrder)
                    entries(trieIndex).Value = fnCopyValue.Invoke(trieIndex, entries(trieIndex).Value)
                Next
            End If
            Return trie
        End Function

        ''' <summary>
        ''' With isKey the argument is a top-level key: reading never creates the node, writing
        ''' does. Without it the argument is a trie index, -1 meaning the root, and an invalid index
        ''' reads as Nothing and ignores writes. Full-scope links redirect both reads and writes to
        ''' the target.
        ''' </summary>
        Public Overridable Property Value(ByVal keyOrTrieIndex As Integer, Optional ByVal isKey As Boolean = True) As TValue
            Get
                If isKey Then
                    Dim trieIndex As Integer = TryIndexOfCore(-1, keyOrTrieIndex)

                    If trieIndex <> -1 Then
                        Return _entries(GetTrieIndexFullScope(trieIndex)).Value
                    Else
                        Return Nothing
                    End If
                Else
                    If keyOrTrieIndex = -1 Then
                        Return _root.Value
                    ElseIf CheckTrieIndexFullScope(keyOrTrieIndex) Then
                        Return _entries(keyOrTrieIndex).Value
                    Else
                        Return Nothing
                    End If
                End If
            End Get

            Set(ByVal value As TValue)
                If isKey Then
                    Dim trieIndex As Integer = GetTrieIndexFullScope(IndexOfCore(-1, keyOrTrieIndex))
                    _entries(trieIndex).Value = value
                Else
                    If keyOrTrieIndex = -1 Then
                        _root.Value = value
                    ElseIf CheckTrieIndexFullScope(keyOrTrieIndex) Then
                        _entries(keyOrTrieIndex).Value = value
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' The getter looks up without creating; the setter creates the node under the parent if
        ''' missing, then writes through any full-scope link.
        ''' </summary>
        Public Overridable Property Value(ByVal parentTrieIndex As Integer, ByVal key As Integer) As TValue
            Get
                Dim trieIndex As Integer = TryIndexOfCore(parentTrieIndex, key)
                Return If(trieIndex <> -1, _entries(GetTrieIndexFullScope(trieIndex)).Value, Nothing)
            End Get

            Set(ByVal value As TValue)
                Dim trieIndex As Integer = GetTrieIndexFullScope(IndexOfCore(parentTrieIndex, key))
                _entries(trieIndex).Value = value
            End Set
        End Property

        ''' <summary>
        ''' The setter creates the path; an empty or Nothing path gives -1 from IndexOf and writes
        ''' nothing, and the getter likewise returns Nothing, not the root's value, for it.
        ''' </summary>
        Public Overridable Property Value(ByVal keys() As Integer) As TValue
            Get
                Dim trieIndex As Integer = TryIndexOf(-1, keys)
                Return If(trieIndex <> -1, _entries(GetTrieIndexFullScope(trieIndex)).Value, Nothing)
            End Get

            Set(ByVal value As TValue)
                Dim trieIndex As Integer = IndexOf(-1, keys)
                If trieIndex <> -1 Then _entries(GetTrieIndexFullScope(trieIndex)).Value = value
            End Set
        End Property

        ''' <summary>
        ''' With an empty path the getter reads the given parent itself, since TryIndexOf returns it
        ''' unchanged, and the setter writes to the validated parent.
        ''' </summary>
        Public Overridable Property Value(ByVal parentTrieIndex As Integer, ByVal keys() As Integer) As TValue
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
        ''' One node slot. NextEntryIndex is the hash-chain successor while live and the free-list
        ''' successor once freed. FirstChildEntryIndex is -1 for no children, a slot index for the
        ''' first child, or below -1 for an encoded link. ParentEntryIndex is ReadOnly, so
        ''' re-parenting builds a new Entry.
        ''' </summary>
        Protected Structure Entry
            Public NextEntryIndex As Integer
            Public ReadOnly ParentEntryIndex As Integer
            Public FirstChildEntryIndex As Integer
            Public LastChildEntryIndex As Integer
            Public PreviousSiblingEntryIndex As Integer
            Public NextSiblingEntryIndex As Integer
            Public Key As Integer
            Public Value As TValue

            ''' <summary>
            ''' Builds a new node and appends it as the last child of its parent or of the root,
            ''' pointing the old last child forward to it. The parent's slot must already exist in
            ''' trie._entries.
            ''' </summary>
            Public Sub New(ByVal trie As Trie(Of TValue), ByVal parentEntryIndex As Integer, ByVal entryIndex As Integer, ByVal key As Integer, ByVal value As TValue, ByVal nextEntryIndex As Integer)
                Me.Key = key
                Me.Value = value
                Me.NextEntryIndex = nextEntryIndex
                Me.ParentEntryIndex = parentEntryIndex
                FirstChildEntryIndex = -1
                NextSiblingEntryIndex = -1

                If parentEntryIndex = -1 Then
                    If trie._root.FirstChildEntryIndex = -1 Then
                        trie._root.FirstChildEntryIndex = entryIndex
                        PreviousSiblingEntryIndex = -1
                    Else
                        PreviousSiblingEntryIndex = trie._root.LastChildEntryIndex
                    End If
                    trie._root.LastChildEntryIndex = entryIndex
                Else
                    If trie._entries(parentEntryIndex).FirstChildEntryIndex = -1 Then
                        trie._entries(parentEntryIndex).FirstChildEntryIndex = entryIndex
                        PreviousSiblingEntryIndex = -1
                    Else
                        PreviousSiblingEntryIndex = trie._entries(parentEntryIndex).LastChildEntryIndex
                    End If
                    trie._entries(parentEntryIndex).LastChildEntryIndex = entryIndex
                End If

                If PreviousSiblingEntryIndex <> -1 Then trie._entries(PreviousSiblingEntryIndex).NextSiblingEntryIndex = entryIndex
            End Sub

            ''' <summary>
            ''' Sets every field directly with no list wiring, so the caller keeps the links
            ''' consistent, as the autogenerating constructor does.
            ''' </summary>
            Public Sub New(ByVal key As Integer, ByVal value As TValue, ByVal parentEntryIndex As Integer, ByVal previousSiblingEntryIndex As Integer, ByVal nextSiblingEntryIndex As Integer, ByVal firstChildEntryIndex As Integer, ByVal lastChildEntryIndex As Integer, ByVal nextEntryIndex As Integer)
                Me.Key = key
                Me.Value = value
                Me.ParentEntryIndex = parentEntryIndex
                Me.PreviousSiblingEntryIndex = previousSiblingEntryIndex
                Me.NextSiblingEntryIndex = nextSiblingEntryIndex
                Me.FirstChildEntryIndex = firstChildEntryIndex
                Me.LastChildEntryIndex = lastChildEntryIndex
                Me.NextEntryIndex = nextEntryIndex
            End Sub

            ''' <summary>
            ''' Free-slot form: every field but NextEntryIndex stays 0, which CheckTrieIndex reads
            ''' as not live.
            ''' </summary>
            Public Sub New(ByVal nextEntryIndex As Integer)
                Me.NextEntryIndex = nextEntryIndex
            End Sub

            ''' <summary>
            ''' Used by Move to re-create a node under a new parent; the sibling fields stay 0 until
            ''' Move sets them.
            ''' </summary>
            Private Sub New(ByVal nextEntryIndex As Integer, ByVal key As Integer, ByVal value As TValue, ByVal parentEntryIndex As Integer, ByVal firstChildEntryIndex As Integer, ByVal lastChildEntryIndex As Integer)
                Me.NextEntryIndex = nextEntryIndex
                Me.Key = key
                Me.Value = value
                Me.ParentEntryIndex = parentEntryIndex
                Me.FirstChildEntryIndex = firstChildEntryIndex
                Me.LastChildEntryIndex = lastChildEntryIndex
            End Sub

            ''' <summary>
            ''' Repositions a node so it follows newPreviousSiblingEntryIndex under
            ''' parentEntryIndex, -1 placing it first. Within one parent only the sibling list
            ''' changes, since the bucket depends on key and parent alone; across parents the node
            ''' also moves to the bucket for the new parent. The node keeps its slot, so its
            ''' children's ParentEntryIndex values and buckets stay valid. Callers check key
            ''' uniqueness and cycles beforehand.
            ''' </summary>
            Public Shared Sub Move(ByVal trie As Trie(Of TValue), ByVal entryIndex As Integer, ByVal parentEntryIndex As Integer, ByVal newPreviousSiblingEntryIndex As Integer)
                Dim entries As Entry() = trie._entries
                Dim entry As Entry = entries(entryIndex)
                ' Placing the entry after itself keeps its current position.
                If newPreviousSiblingEntryIndex = entryIndex Then newPreviousSiblingEntryIndex = entry.PreviousSiblingEntryIndex

                If parentEntryIndex = entry.ParentEntryIndex Then
                    trie.FreeRelationships(entryIndex)
                Else
                    ' The new bucket is computed from the new parent before the node leaves the
                    ' old one.
                    Dim bucketIndex As Integer = GetBucketIndex(entry.Key, parentEntryIndex, entries.Length)

                    trie.Free(entryIndex, GetBucketIndex(entry.Key, entry.ParentEntryIndex, entries.Length), True)

                    entry = New Entry(trie._buckets(bucketIndex), entry.Key, entry.Value, parentEntryIndex, entry.FirstChildEntryIndex, entry.LastChildEntryIndex)
                    trie._buckets(bucketIndex) = entryIndex
                End If

                ' With children A, B, C and C moved after A: C is spliced out, leaving A, B;
                ' newPrev A and newNext B then give A, C, B, and the parent's first and last child
                ' stay as they were.
                Dim previousFirstChildEntryIndex As Integer = If(parentEntryIndex = -1, trie._root.FirstChildEntryIndex, entries(parentEntryIndex).FirstChildEntryIndex)
                ' Read after the entry is unlinked.
                Dim newNextSiblingEntryIndex As Integer = If(newPreviousSiblingEntryIndex = -1, previousFirstChildEntryIndex, entries(newPreviousSiblingEntryIndex).NextSiblingEntryIndex)

                entry.PreviousSiblingEntryIndex = newPreviousSiblingEntryIndex
                entry.NextSiblingEntryIndex = newNextSiblingEntryIndex
                entries(entryIndex) = entry

                If newPreviousSiblingEntryIndex > -1 Then entries(newPreviousSiblingEntryIndex).NextSiblingEntryIndex = entryIndex
                If newNextSiblingEntryIndex > -1 Then entries(newNextSiblingEntryIndex).PreviousSiblingEntryIndex = entryIndex

                ' The parent's first or last pointer moves only when the node lands at that end.
                If parentEntryIndex = -1 Then
                    If newPreviousSiblingEntryIndex = -1 Then trie._root.FirstChildEntryIndex = entryIndex
                    If newNextSiblingEntryIndex = -1 Then trie._root.LastChildEntryIndex = entryIndex
                Else
                    If newPreviousSiblingEntryIndex = -1 Then entries(parentEntryIndex).FirstChildEntryIndex = entryIndex
                    If newNextSiblingEntryIndex = -1 Then entries(parentEntryIndex).LastChildEntryIndex = entryIndex
                End If
            End Sub

            Public Function ToKeyValuePair() As KeyValuePair(Of Integer, TValue)
                Return New KeyValuePair(Of Integer, TValue)(Key, Value)
            End Function

            Public Shared ReadOnly Empty As Entry = Nothing
        End Structure
    End Class
End Namespace
