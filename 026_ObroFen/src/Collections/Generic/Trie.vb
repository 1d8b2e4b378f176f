' Stores a tree of keyed values in two flat arrays: _entries holds every node with its parent,
' first-child, sibling and bucket-chain indices, and _buckets holds chain heads hashed from a
' key's hash code together with its parent index, so one table answers child lookups at every
' level. The root is the separate _root entry, addressed as -1; a trie index is a slot in
' _entries. Lookups go through TryIndexOfCore, or through IndexOfCore, which also creates missing
' children. Growth happens in Resize or the Capacity setter, which rebuild every chain because
' bucket positions depend on the array length. Removed slots form a free list through
' NextEntryIndex and are reused before the array grows. An entry can be linked to another by
' storing an encoded target in its FirstChildEntryIndex, so child lookups are redirected to the
' target, and values too for full-scope links.
Imports System.Runtime.CompilerServices
Imports ObroFen.Common
Imports ObroFen.Common.Enums

Namespace Collections.Generic
    Public Class Trie(Of TKey, TValue)

#Region "Constants"
        ''' <summary>
        ''' A link is stored as a negative FirstChildEntryIndex; when both of these top bits are set
        ''' the link was made with full scope, so values as well as children are read from the
        ''' target.
        ''' </summary>
        Protected Const ciFullScope As Integer = &HC0000000
        ''' <summary>
        ''' Bit that LinkTo clears with Xor for a link that redirects children only; decoding strips
        ''' it through ciLinkedToMask.
        ''' </summary>
        Protected Const ciScopeFlag As Integer = &H40000000
        ''' <summary>
        ''' Decoding mask: after (Not FirstChildEntryIndex) - 1 the scope bit is dropped and the
        ''' target index remains, e.g. a full-scope link to 9 is stored as -11 and decodes back to
        ''' 9.
        ''' </summary>
        Protected Const ciLinkedToMask As Integer = &HBFFFFFFF
        ''' <summary>
        ''' High bit of Register: when set, GetEntryIndex compares this entry's key by default
        ''' equality instead of _comparer.
        ''' </summary>
        Protected Const ciIgnoreComparerFlag As Integer = &H80000000
        ''' <summary>
        ''' When a parent's Register carries only this bit, each new child gets the ignore flag
        ''' alone, so the behaviour stops after one generation.
        ''' </summary>
        Protected Const ciIgnoreComparerInheritanceChildrenOnly As Integer = &H20000000
        ''' <summary>
        ''' When set, each new child gets all three ignore bits, so it passes the same inheritance
        ''' on to its own children.
        ''' </summary>
        Protected Const ciIgnoreComparerInheritanceDescendants As Integer = &H40000000
        Protected Const ciIgnoreComparerInheritanceMask As Integer = &H60000000
        ''' <summary>
        ''' The three ignore bits, kept whenever the last-child part of Register is rewritten.
        ''' </summary>
        Protected Const ciIgnoreComparerMask As Integer = &HE0000000
        ''' <summary>
        ''' Low 29 bits of Register hold the index of the entry's last child, read when a new child
        ''' is appended.
        ''' </summary>
        Protected Const ciLastChildEntryIndexMask As Integer = &H1FFFFFFF
        ''' <summary>
        ''' Multiplies the unsigned hash code in GetBucketIndex before the parent index is added.
        ''' </summary>
        Protected Const clPreHashCodeMultiplier As Long = 718678369L
        ''' <summary>
        ''' Hash code used for a Nothing key, so GetHashCode never calls a method on a null
        ''' reference.
        ''' </summary>
        Protected Const _nullHashCode As Integer = 371857150
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Leaves both arrays Nothing; the first IndexOfCore or CreateEntry call allocates them
        ''' through Resize, and Clear drops them again because _minBucketsIndex stays 0.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Preallocates NearestBucketSize(capacity) slots and records the upper bound in
        ''' _minBucketsIndex, so Clear reallocates the same size instead of dropping the arrays.
        ''' </summary>
        Public Sub New(capacity As Integer)

            _minBucketsIndex = CommonFunctions.NearestBucketSize(capacity) - 1

            ReDim _buckets(_minBucketsIndex)
            ' Every bucket must read -1, the empty-chain marker that GetEntryIndex and
            ' GetPreviousEntryIndex stop at, before any entry is chained in.
            CommonFunctions.MemSet(_buckets, 255)

            ReDim _entries(_minBucketsIndex)

        End Sub

        Public Sub New(capacity As Integer, comparer As IEqualityComparer(Of TKey))

            Me.New(capacity)
            _comparer = comparer

        End Sub

        Public Sub New(comparer As IEqualityComparer(Of TKey))

            _comparer = comparer

        End Sub

        ''' <summary>
        ''' Only constructor that sets _defaultValue, the value every newly created entry starts
        ''' with; a capacity of Nothing leaves allocation to Resize.
        ''' </summary>
        Public Sub New(defaultValue As TValue, capacity As Integer?, comparer As IEqualityComparer(Of TKey))

            If capacity.HasValue Then

                _minBucketsIndex = CommonFunctions.NearestBucketSize(capacity.Value) - 1

                ReDim _buckets(_minBucketsIndex)
                CommonFunctions.MemSet(_buckets, 255)

                ReDim _entries(_minBucketsIndex)

            End If

            _comparer = comparer
            _defaultValue = defaultValue

        End Sub
#End Region

#Region "Protected Definitions"
        ''' <summary>
        ''' One node of the trie. The same struct serves three roles: a live node, a free slot with
        ''' only NextEntryIndex set, and the separate _root. Since ParentEntryIndex is ReadOnly,
        ''' reparenting builds a new instance.
        ''' </summary>
        Protected Structure Entry

            ''' <summary>
            ''' Builds a free-slot marker: ParentEntryIndex and FirstChildEntryIndex stay 0, which
            ''' CheckTrieIndex reads as not live, and NextEntryIndex chains to the next free slot.
            ''' </summary>
            Public Sub New(nextEntryIndex As Integer)

                Me.NextEntryIndex = nextEntryIndex

            End Sub

            ''' <summary>
            ''' Creates a live entry and appends it as the last child of its parent, updating the
            ''' parent's first-child and last-child fields and the previous sibling's forward link.
            ''' The caller passes the current bucket head as nextEntryIndex and must store
            ''' entryIndex as the new head afterwards, as CreateEntryCore does.
            ''' </summary>
            Public Sub New(trie As Trie(Of TKey, TValue),
                           parentEntryIndex As Integer,
                           entryIndex As Integer,
                           hashCode As Integer,
                           key As TKey,
                           value As TValue,
                           nextEntryIndex As Integer)

                Me.HashCode = hashCode
                Me.Key = key
                Me.Value = value
                Me.NextEntryIndex = nextEntryIndex
                Me.ParentEntryIndex = parentEntryIndex
                Me.FirstChildEntryIndex = -1
                Me.NextSiblingEntryIndex = -1

                ' A parent index of -1 means the root, whose child bookkeeping lives in trie._root
                ' rather than in the array.
                If parentEntryIndex = -1 Then

                    If trie._root.FirstChildEntryIndex = -1 Then

                        trie._root.FirstChildEntryIndex = entryIndex
                        Me.PreviousSiblingEntryIndex = -1

                    Else

                        ' With existing children the new entry follows the current last child,
                        ' whose index sits in the low bits of the parent's Register.
                        Me.PreviousSiblingEntryIndex = trie._root.Register And ciLastChildEntryIndexMask

                    End If

                    ' Copies ignore-comparer behaviour from the parent's inheritance bits; with
                    ' neither bit set Register stays 0, so the key is compared with _comparer.
                    Select Case trie._root.Register And ciIgnoreComparerInheritanceMask

                        Case ciIgnoreComparerInheritanceChildrenOnly

                            Me.Register = ciIgnoreComparerFlag

                        Case ciIgnoreComparerInheritanceDescendants,
                             ciIgnoreComparerInheritanceMask

                            Me.Register = ciIgnoreComparerMask

                    End Select

                    ' Keeps the parent's three ignore bits and replaces the last-child part with
                    ' the new index, e.g. a Register of &H20000003 becomes &H20000008 when entry 8
                    ' is added.
                    trie._root.Register = (trie._root.Register And ciIgnoreComparerMask) Or entryIndex

                Else

                    If trie._entries(parentEntryIndex).FirstChildEntryIndex = -1 Then

                        trie._entries(parentEntryIndex).FirstChildEntryIndex = entryIndex
                        Me.PreviousSiblingEntryIndex = -1

                    Else

                        Me.PreviousSiblingEntryIndex = trie._entries(parentEntryIndex).Register And ciLastChildEntryIndexMask

                    End If

                    Select Case trie._entries(parentEntryIndex).Register And ciIgnoreComparerInheritanceMask

                        Case ciIgnoreComparerInheritanceChildrenOnly

                            Me.Register = ciIgnoreComparerFlag

                        Case ciIgnoreComparerInheritanceDescendants,
                             ciIgnoreComparerInheritanceMask

                            Me.Register = ciIgnoreComparerMask

                    End Select

                    trie._entries(parentEntryIndex).Register = (trie._entries(parentEntryIndex).Register And ciIgnoreComparerMask) Or entryIndex

                End If
                ' Completes the doubly linked sibling list, using the previous sibling captured
                ' before the parent's Register was rewritten.
                If Me.PreviousSiblingEntryIndex <> -1 Then trie._entries(Me.PreviousSiblingEntryIndex).NextSiblingEntryIndex = entryIndex

            End Sub

            ''' <summary>
            ''' Copies every field except the sibling links, which stay 0 for Move to fill in once
            ''' it has chosen the new position.
            ''' </summary>
            Private Sub New(hashCode As Integer,
                            nextEntryIndex As Integer,
                            key As TKey,
                            value As TValue,
                            parentEntryIndex As Integer,
                            firstChildEntryIndex As Integer,
                            register As Integer)

                Me.HashCode = hashCode
                Me.NextEntryIndex = nextEntryIndex
                Me.Key = key
                Me.Value = value
                Me.ParentEntryIndex = parentEntryIndex
                Me.FirstChildEntryIndex = firstChildEntryIndex
                Me.Register = register

            End Sub


            ''' <summary>
            ''' Repositions an entry so it follows newPreviousSiblingEntryIndex under
            ''' parentEntryIndex, or becomes the first child when that is -1. The entry keeps its
            ''' own children and Register; the children need no rehash because their buckets depend
            ''' on the moved entry's index, which does not change. MoveAfter, MoveBefore and
            ''' SetParentTrieIndex check for cycles and duplicate keys before calling it.
            ''' </summary>
            Public Shared Sub Move(trie As Trie(Of TKey, TValue),
                                   entryIndex As Integer,
                                   parentEntryIndex As Integer,
                                   newPreviousSiblingEntryIndex As Integer)

                Dim entries = trie._entries
                Dim movedEntry = entries(entryIndex)
                ' Placing the entry after itself keeps its current position.
                If newPreviousSiblingEntryIndex = entryIndex Then newPreviousSiblingEntryIndex = movedEntry.PreviousSiblingEntryIndex

                ' Within the same parent the bucket is unchanged, because it depends only on hash
                ' code and parent index, so only the sibling list is unlinked.
                If parentEntryIndex = movedEntry.ParentEntryIndex Then

                    trie.FreeRelationships(entryIndex)

                Else

                    ' The new bucket is taken under the new parent; Free then removes the entry
                    ' from its old chain and old sibling list in one step.
                    Dim bucketIndex = GetBucketIndex(movedEntry.HashCode, parentEntryIndex, entries.Length)

                    trie.Free(entryIndex, GetBucketIndex(movedEntry.HashCode, movedEntry.ParentEntryIndex, entries.Length), True)

                    ' ParentEntryIndex is ReadOnly, so the entry is rebuilt with the new parent
                    ' and pushed onto the head of the new bucket chain.
                    movedEntry = New Entry(movedEntry.HashCode, trie._buckets(bucketIndex), movedEntry.Key, movedEntry.Value, parentEntryIndex, movedEntry.FirstChildEntryIndex, movedEntry.Register)
                    trie._buckets(bucketIndex) = entryIndex

                End If

                ' The new next sibling is read after the entry is unlinked.
                Dim firstChildIndex As Integer = If(parentEntryIndex = -1, trie._root.FirstChildEntryIndex, entries(parentEntryIndex).FirstChildEntryIndex)
                ' Inserting after -1 means in front of the current first child; otherwise the
                ' entry goes between the chosen sibling and its old successor.
                Dim newNextSiblingEntryIndex As Integer = If(newPreviousSiblingEntryIndex = -1, firstChildIndex, entries(newPreviousSiblingEntryIndex).NextSiblingEntryIndex)

                movedEntry.PreviousSiblingEntryIndex = newPreviousSiblingEntryIndex
                movedEntry.NextSiblingEntryIndex = newNextSiblingEntryIndex
                ' movedEntry is a copy of the struct, so it has to be stored back before the
                ' neighbours are pointed at it.
                entries(entryIndex) = movedEntry
                If newPreviousSiblingEntryIndex > -1 Then entries(newPreviousSiblingEntryIndex).NextSiblingEntryIndex = entryIndex
                If newNextSiblingEntryIndex > -1 Then entries(newNextSiblingEntryIndex).PreviousSiblingEntryIndex = entryIndex

                ' With no previous sibling the entry is the new first child, and with no next
                ' sibling it is the new last child, kept in the low bits of Register.
                If parentEntryIndex = -1 Then

                    If newPreviousSiblingEntryIndex = -1 Then trie._root.FirstChildEntryIndex = entryIndex
                    If newNextSiblingEntryIndex = -1 Then trie._root.Register = (trie._root.Register And ciIgnoreComparerMask) Or entryIndex

                Else

                    If newPreviousSiblingEntryIndex = -1 Then entries(parentEntryIndex).FirstChildEntryIndex = entryIndex
                    If newNextSiblingEntryIndex = -1 Then entries(parentEntryIndex).Register = (entries(parentEntryIndex).Register And ciIgnoreComparerMask) Or entryIndex

                End If

            End Sub


            Public Function ToKeyValuePair() As KeyValuePair(Of TKey, TValue)

                Return New KeyValuePair(Of TKey, TValue)(Key, Value)

            End Function

            Public Overrides Function ToString() As String

                Return "Parent: " & ParentEntryIndex & ", HashCode: " & HashCode & ", Key: " & If(CObj(Key), "Null").ToString() & ", Value: " & If(CObj(Value), "Null").ToString() & ", Next: " & NextEntryIndex

            End Function


            ''' <summary>
            ''' Hash from GetHashCode, compared before keys in GetEntryIndex and reused whenever
            ''' chains are rebuilt.
            ''' </summary>
            Public HashCode As Integer
            ''' <summary>
            ''' Next entry in the same bucket chain for a live entry, or the next free slot for a
            ''' removed one; -1 ends either list.
            ''' </summary>
            Public NextEntryIndex As Integer
            Public ReadOnly ParentEntryIndex As Integer
            ''' <summary>
            ''' -1 for no children, a child index when 0 or more, or below -1 for a link whose
            ''' target is encoded as (Not target) - 1.
            ''' </summary>
            Public FirstChildEntryIndex As Integer
            Public PreviousSiblingEntryIndex As Integer
            Public NextSiblingEntryIndex As Integer
            ''' <summary>
            ''' Low 29 bits: last child index; top 3 bits: ignore-comparer flag and its inheritance
            ''' bits.
            ''' </summary>
            Public Register As Integer
            Public Key As TKey
            Public Value As TValue
            Public Shared ReadOnly Empty As Entry

        End Structure
#End Region

#Region "Properties"
        Public ReadOnly Property Count As Integer
            Get

                Return _count

            End Get
        End Property

        ''' <summary>
        ''' Counts by walking the sibling list, so the cost grows with the number of children; a
        ''' negative index counts the root's children, a linked entry counts its target's children,
        ''' and an index that is not live gives 0.
        ''' </summary>
        Public ReadOnly Property Count(parentTrieIndex As Integer) As Integer
            Get

                Dim result As Integer
                Dim entryIndex = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

                While entryIndex >= 0

                    result += 1
                    entryIndex = _entries(entryIndex).NextSiblingEntryIndex

                End While

                Return result

            End Get
        End Property

        ''' <summary>
        ''' Looks at no more than the first two children: none gives zero, a first child without a
        ''' next sibling gives one, anything else multi.
        ''' </summary>
        Default Public ReadOnly Property Cardinality(parentTrieIndex As Integer) As enumCardinality
            Get

                Dim result As enumCardinality
                Dim entryIndex = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

                If entryIndex = -1 Then

                    result = enumCardinality.zero

                ElseIf _entries(entryIndex).NextSiblingEntryIndex = -1 Then

                    result = enumCardinality.one

                Else

                    result = enumCardinality.multi

                End If

                Return result

            End Get
        End Property

        ''' <summary>
        ''' Only -1 means the root here; other negative or dead indexes give -1, and a link gives
        ''' its target's first child because CheckParentTrieIndex replaces the index.
        ''' </summary>
        Public ReadOnly Property FirstChildTrieIndex(parentTrieIndex As Integer) As Integer
            Get

                Return If(parentTrieIndex = -1, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

            End Get
        End Property

        ''' <summary>
        ''' No range or liveness check; an out-of-range index throws and a free slot returns 0.
        ''' </summary>
        Public ReadOnly Property HashCode(trieIndex As Integer) As Integer
            Get

                Return _entries(trieIndex).HashCode

            End Get
        End Property

        ''' <summary>
        ''' Returns the entry's own key without following a link, or the default of TKey for an
        ''' index that is not live.
        ''' </summary>
        Public ReadOnly Property Key(trieIndex As Integer) As TKey
            Get

                Return If(CheckTrieIndex(trieIndex), _entries(trieIndex).Key, Nothing)

            End Get
        End Property

        ''' <summary>
        ''' Register may still hold an old last-child index once the children are gone, so the first
        ''' child is checked before Register is read.
        ''' </summary>
        Public ReadOnly Property LastChildTrieIndex(parentTrieIndex As Integer) As Integer
            Get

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
        ''' Returns -1 both for a child of the root and for an index that is not live.
        ''' </summary>
        Public ReadOnly Property ParentTrieIndex(trieIndex As Integer) As Integer
            Get

                Return If(CheckTrieIndex(trieIndex), _entries(trieIndex).ParentEntryIndex, -1)

            End Get
        End Property

        ''' <summary>
        ''' Sets and gets the number of elements the collection can contains.
        ''' </summary>
        Public Property Capacity As Integer
            Get

                ' Length of _entries, which equals the bucket count because both arrays are
                ' allocated together.
                Return If(_entries Is Nothing, 0, _entries.Length)

            End Get
            Set(value As Integer)

                ' First allocation: the value becomes the upper bound, so the arrays end up
                ' NearestBucketSize(value) long.
                If _entries Is Nothing Then

                    value = CommonFunctions.NearestBucketSize(value) - 1

                    ReDim _buckets(value)
                    CommonFunctions.MemSet(_buckets, 255)

                    ReDim _entries(value)

                ElseIf _entries.Length < value Then

                    ' Grows only; a value not above the current length leaves the arrays
                    ' untouched. Bucket positions depend on the length, so every chain is rebuilt
                    ' into fresh buckets.
                    value = CommonFunctions.NearestBucketSize(value)

                    ReDim _buckets(value - 1)
                    CommonFunctions.MemSet(_buckets, 255)

                    Dim newEntries(value - 1) As Entry
                    Array.Copy(_entries, newEntries, _entries.Length)
                    _entries = newEntries

                    If _count <> 0 Then

                        ' Removed slots can sit below _count and live entries above it, so
                        ' every slot is tested and free slots keep their free-list link.
                        For i = 0 To value - 1

                            If CheckTrieIndex(i) Then UpdateEntry(i, value)

                        Next

                    End If

                End If

            End Set
        End Property

#End Region

#Region "Indexers"

        ''' <summary>
        ''' The getter never creates an entry and returns the default of TValue for a missing key;
        ''' for a full-scope link the target's value is read.
        ''' </summary>
        Public Property Value(key As TKey) As TValue
            Get

                Dim index = TryIndexOfCore(-1, key)
                Return If(index = -1, Nothing, _entries(GetTrieIndexFullScope(index)).Value)

            End Get
            Set(value As TValue)

                ' The setter goes through IndexOfCore, so a missing key is added under the root
                ' before the value is written.
                Dim index = GetTrieIndexFullScope(IndexOfCore(-1, key))
                _entries(index).Value = value

            End Set
        End Property

        Public Property Value(parentTrieIndex As Integer, key As TKey) As TValue
            Get

                ' A linked parent is replaced by its target, as in the setter.
                CheckParentTrieIndex(parentTrieIndex)
                Dim index = TryIndexOfCore(parentTrieIndex, key)
                Return If(index = -1, Nothing, _entries(GetTrieIndexFullScope(index)).Value)

            End Get
            Set(value As TValue)

                ' Creates the key under the parent when missing; IndexOfCore redirects a linked
                ' parent to its target itself.
                Dim index = GetTrieIndexFullScope(IndexOfCore(parentTrieIndex, key))
                _entries(index).Value = value

            End Set
        End Property

        ''' <summary>
        ''' Gets/sets the Value of tri(e)dex or null if key is not exists
        ''' </summary>
        ''' <param name="keys">An array of key path segments.</param>
        ''' <returns>Value of triet(e)ndex or null if <paramref name="keys"/> are not exists.</returns>
        Public Property Value(keys() As TKey) As TValue
            Get

                ' An empty or Nothing key array gives -1 here, so the default of TValue is
                ' returned rather than the root value.
                Dim index = TryIndexOf(-1, keys)
                Return If(index = -1, Nothing, _entries(GetTrieIndexFullScope(index)).Value)

            End Get
            Set(value As TValue)

                ' IndexOf creates every missing segment; only an empty key array leaves nothing to
                ' set.
                Dim index = IndexOf(-1, keys)
                If index <> -1 Then _entries(GetTrieIndexFullScope(index)).Value = value

            End Set
        End Property

        ''' <summary>
        ''' Gets/sets the Value of tri(e)dex or null if key is not exists
        ''' </summary>
        ''' <param name="parentTrieIndex">Target parent index or -1 for root.</param>
        ''' <param name="keys">An array of key path segments.</param>
        ''' <returns>Value of triet(e)ndex or null if <paramref name="keys"/> are not exists.</returns>
        Public Property Value(parentTrieIndex As Integer, keys() As TKey) As TValue
            Get

                ' With no keys TryIndexOf returns the parent itself, so the parent's own value is
                ' read when it is 0 or above.
                Dim index = TryIndexOf(parentTrieIndex, keys)
                Return If(index = -1, Nothing, _entries(GetTrieIndexFullScope(index)).Value)

            End Get
            Set(value As TValue)

                ' With no keys the value goes to the parent entry, or nowhere when the parent is
                ' not live and IndexOf fell back to -1.
                Dim index = IndexOf(parentTrieIndex, keys)
                If index <> -1 Then _entries(GetTrieIndexFullScope(index)).Value = value

            End Set
        End Property

        ''' <summary>
        ''' -1 addresses the root value; CheckTrieIndexFullScope replaces a full-scope link by its
        ''' target, so reads and writes reach the target, and an index that is not live is ignored.
        ''' </summary>
        Public Property Value(trieIndex As Integer) As TValue
            Get

                Return If(trieIndex = -1,
                          _root.Value,
                          If(CheckTrieIndexFullScope(trieIndex),
                             _entries(trieIndex).Value,
                             Nothing))

            End Get
            Set(value As TValue)

                If trieIndex = -1 Then

                    _root.Value = value

                ElseIf CheckTrieIndexFullScope(trieIndex) Then

                    _entries(trieIndex).Value = value

                End If

            End Set
        End Property


#End Region

#Region "Public Functions"
        ''' <summary>
        ''' Looks only among the root's direct children and never adds an entry.
        ''' </summary>
        Public Function ContainsKey(key As TKey) As Boolean

            Return TryIndexOfCore(-1, key) <> -1

        End Function

        Public Function ContainsKey(parentTrieIndex As Integer, key As TKey) As Boolean

            Return TryIndexOfCore(parentTrieIndex, key) <> -1

        End Function

        ''' <summary>
        ''' Every segment must exist in turn; with no keys TryIndexOf returns -1, so the result is
        ''' False.
        ''' </summary>
        Public Function ContainsPath(ParamArray keys() As TKey) As Boolean

            Return TryIndexOf(-1, keys) <> -1

        End Function

        Public Function ContainsPath(parentTrieIndex As Integer, ParamArray keys() As TKey) As Boolean

            Return TryIndexOf(parentTrieIndex, keys) <> -1

        End Function

        ''' <summary>
        ''' Yields each descendant of the parent, not the parent itself, paired with its key path; a
        ''' missing or childless parent, or an order mode not listed, gives an empty sequence.
        ''' </summary>
        Public Function GetItems(parentTrieIndex As Integer, orderMode As enumOrderMode) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))

            Dim entryIndex = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

            If entryIndex >= 0 Then

                Select Case orderMode

                    Case enumOrderMode.postOrder : Return GetItemsPostOrder(entryIndex)
                    Case enumOrderMode.preOrder : Return GetItemsPreOrder(entryIndex)
                    Case enumOrderMode.traverse : Return GetItemsTraverse(entryIndex)

                End Select

            End If

            Return GetItemsEmpty()

        End Function

        ''' <summary>
        ''' Allocates the arrays on first use, then adds a child without checking whether the key
        ''' already exists under that parent.
        ''' </summary>
        Protected Function CreateEntry(parentTrieIndex As Integer, key As TKey) As Integer

            Dim length As Integer = If(_entries Is Nothing, Resize(), _entries.Length)
            Dim hashCode = GetHashCode(key, _comparer)

            Return CreateEntryCore(parentTrieIndex, key, hashCode, length, GetBucketIndex(hashCode, parentTrieIndex, length))

        End Function

        Protected Function CreateEntry(parentTrieIndex As Integer, key As TKey, hashCode As Integer) As Integer

            Dim length As Integer = If(_entries Is Nothing, Resize(), _entries.Length)

            Return CreateEntryCore(parentTrieIndex, key, hashCode, length, GetBucketIndex(hashCode, parentTrieIndex, length))

        End Function

        ''' <summary>
        ''' Takes the head of the free list when there is one; otherwise appends at _count, which
        ''' works because with an empty free list the slots 0 to _count - 1 are all live.
        ''' Overridable so a derived trie can change how entries are created; IndexOfCore calls it
        ''' only when _createEntrySupported is True.
        ''' </summary>
        Protected Overridable Function CreateEntryCore(parentTrieIndex As Integer, key As TKey, hashCode As Integer, length As Integer, bucketIndex As Integer) As Integer

            Dim entryIndex As Integer

            If _nextFreeEntryIndex > -1 Then

                entryIndex = _nextFreeEntryIndex
                _nextFreeEntryIndex = _entries(entryIndex).NextEntryIndex

            Else

                entryIndex = _count
                ' A full array is grown first, and the bucket index is recomputed because it was
                ' derived from the old length.
                If length = _count Then bucketIndex = GetBucketIndex(hashCode, parentTrieIndex, Resize())

            End If

            ' The new entry takes the current bucket head as its chain successor and becomes the
            ' new head on the next line.
            _entries(entryIndex) = New Entry(Me, parentTrieIndex, entryIndex, hashCode, key, _defaultValue, _buckets(bucketIndex))
            _buckets(bucketIndex) = entryIndex
            _count += 1

            Return entryIndex

        End Function

        ''' <summary>
        ''' Returns indexes of every descendant below the parent in the chosen order, starting from
        ''' the first child, whose sibling walk covers the rest of that level. A link's subtree
        ''' comes from its target, so one entry can be yielded more than once when several links
        ''' share a target.
        ''' </summary>
        Public Function GetDescendants(parentTrieIndex As Integer,
                                       orderMode As enumOrderMode) As IEnumerable(Of Integer)

            Dim firstChildEntryIndex As Integer = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

            If firstChildEntryIndex < 0 Then Return GetDescendantsEmpty()

            Select Case orderMode

                Case enumOrderMode.postOrder : Return GetDescendantsPostOrder(firstChildEntryIndex)
                Case enumOrderMode.preOrder : Return GetDescendantsPreOrder(firstChildEntryIndex)
                Case enumOrderMode.traverse : Return GetDescendantsTraverse(firstChildEntryIndex)

            End Select

            Return GetDescendantsEmpty()

        End Function


        ''' <summary>
        ''' Collects keys from the entry up through its parents and reverses them, so -1 or a dead
        ''' index gives an empty array. For an entry below a link target the path follows where the
        ''' entry is stored, not the link.
        ''' </summary>
        Public Function GetPath(trieIndex As Integer) As TKey()

            Dim stack As New List(Of TKey)

            While CheckTrieIndex(trieIndex)

                stack.Add(_entries(trieIndex).Key)
                trieIndex = _entries(trieIndex).ParentEntryIndex

            End While

            stack.Reverse()

            Return stack.ToArray

        End Function

        ''' <summary>
        ''' Follows a link to its target; -1 gives False because CheckParentTrieIndex rejects it,
        ''' even when the root has children.
        ''' </summary>
        Public Function HasChildren(parentTrieIndex As Integer) As Boolean

            Return CheckParentTrieIndex(parentTrieIndex) AndAlso _entries(parentTrieIndex).FirstChildEntryIndex > -1

        End Function

        Public Function IndexOf(ByVal key As TKey) As Integer

            Return IndexOfCore(-1, key)

        End Function

        ''' <summary>
        ''' An index that is not live is replaced by -1, so the key goes under the root; a linked
        ''' index is replaced by its target, and the caller sees the replacement through ByRef.
        ''' </summary>
        Public Function IndexOf(ByRef parentTrieIndex As Integer,
                                key As TKey) As Integer

            If Not CheckParentTrieIndex(parentTrieIndex) Then parentTrieIndex = -1
            Return IndexOfCore(parentTrieIndex, key)

        End Function

        ''' <summary>
        ''' The caller must pass the hash that GetHashCode(key) gives, or the existing entry is
        ''' missed and a second one is created in another bucket.
        ''' </summary>
        Public Function IndexOf(ByVal parentTrieIndex As Integer,
                                ByVal key As TKey,
                                ByVal hashCode As Integer) As Integer

            Return IndexOfCore(parentTrieIndex, key, hashCode)

        End Function

        ''' <summary>
        ''' isNew compares _count before and after, so it is True only when IndexOfCore had to
        ''' create the entry.
        ''' </summary>
        Public Function IndexOf(ByVal parentTrieIndex As Integer,
                                ByVal key As TKey,
                                ByVal hashCode As Integer,
                                ByRef isNew As Boolean) As Integer

            Dim previousCount = _count
            Dim result = IndexOfCore(parentTrieIndex, key, hashCode)
            isNew = _count <> previousCount

            Return result

        End Function

        ''' <summary>
        ''' Gets a triedex. Every segment of the path that does not exist is created.
        ''' </summary>
        ''' <param name="keys">An array of path segments</param>
        ''' <returns>Triedex of <paramref name="keys"/> or -1 if no keys are given</returns>
        Public Function IndexOf(ParamArray keys() As TKey) As Integer

            ' The implicit return variable serves as the ByRef parent for the path overload,
            ' starting at the root.
            IndexOf = -1
            Return IndexOf(IndexOf, keys)

        End Function

        ''' <summary>
        ''' Gets a triedex. Every segment of the path that does not exist is created.
        ''' </summary>
        ''' <param name="parentTrieIndex">Target parent index or -1 for root.</param>
        ''' <param name="keys">An array of path segments</param>
        ''' <returns>Triedex of <paramref name="keys"/> or the parent index if no keys are given</returns>
        Public Function IndexOf(ByRef parentTrieIndex As Integer, ParamArray keys() As TKey) As Integer

            ' Nothing and an empty array are both treated as no keys.
            Dim len = If(keys Is Nothing, 0, keys.Length)

            If Not CheckParentTrieIndex(parentTrieIndex) Then parentTrieIndex = -1

            If len <> 0 Then

                Dim result = IndexOfCore(parentTrieIndex, keys(0))

                For i = 1 To len - 1

                    ' Each later segment is looked up under the previous result, replaced by its
                    ' link target when it has one; afterwards parentTrieIndex holds the parent of
                    ' the last segment.
                    parentTrieIndex = GetLinkedToParentTrieIndex(result)
                    result = IndexOfCore(parentTrieIndex, keys(i))

                Next

                Return result

            End If

            Return parentTrieIndex

        End Function

        ''' <summary>
        ''' Creates the key under the root when missing, so value is then _defaultValue.
        ''' </summary>
        Public Function GetValue(key As TKey, ByRef value As TValue) As Integer

            Dim result = IndexOfCore(-1, key)
            value = _entries(GetTrieIndexFullScope(result)).Value
            Return result

        End Function

        Public Function GetValue(parentTrieIndex As Integer, key As TKey, ByRef value As TValue) As Integer

            Dim result = IndexOfCore(If(CheckParentTrieIndex(parentTrieIndex), parentTrieIndex, -1), key)
            value = _entries(GetTrieIndexFullScope(result)).Value
            Return result

        End Function

        ''' <summary>
        ''' An empty key path yields the root's value together with -1.
        ''' </summary>
        Public Function GetValue(keys() As TKey, ByRef value As TValue) As Integer

            Dim index As Integer = -1
            Dim result = IndexOf(index, keys)
            value = If(result = -1, _root.Value, _entries(GetTrieIndexFullScope(result)).Value)
            Return result

        End Function

        ''' <summary>
        ''' parentTrieIndex goes ByRef into IndexOf, so an empty path gives the resolved parent's
        ''' value, or the root's value when the parent was not live.
        ''' </summary>
        Public Function GetValue(parentTrieIndex As Integer, keys() As TKey, ByRef value As TValue) As Integer

            Dim result = IndexOf(parentTrieIndex, keys)
            value = If(result = -1, _root.Value, _entries(GetTrieIndexFullScope(result)).Value)
            Return result

        End Function

        ''' <summary>
        ''' Returns the end of the link chain starting at trieIndex, or trieIndex itself when it is
        ''' not a link. A request for full scope follows only links stored with full scope; any
        ''' other requested scope follows every link.
        ''' </summary>
        Public Function GetLinkedToTrieIndex(trieIndex As Integer, scope As enumTrieLinkedToScope) As Integer

            If _count AndAlso trieIndex >= 0 AndAlso trieIndex < _entries.Length Then

                If _entries(trieIndex).FirstChildEntryIndex < -1 Then

                    If scope <> enumTrieLinkedToScope.full OrElse
                       (_entries(trieIndex).FirstChildEntryIndex And ciFullScope) = ciFullScope Then

                        Return GetLinkedToParentTrieIndex(trieIndex)

                    End If

                End If

            End If

            Return trieIndex

        End Function

        ''' <summary>
        ''' Makes trieIndex a link to linkedToTrieIndex. Both must be live, the linked entry must
        ''' have no children, and the target must not be one of its ancestors; the target is first
        ''' resolved to the end of its own link chain. A full-scope link also clears the entry's
        ''' value, since reads then come from the target.
        ''' </summary>
        Public Function LinkTo(trieIndex As Integer,
                               linkedToTrieIndex As Integer,
                               scope As enumTrieLinkedToScope) As Boolean

            Dim entryIndex = trieIndex
            ' Nonzero when the scope argument carries the scope bit, which selects a full-scope
            ' link.
            Dim flag = scope And ciScopeFlag

            If CheckParentTrieIndex(trieIndex) AndAlso
               CheckParentTrieIndex(linkedToTrieIndex) Then

                Dim firstChildEntryIndex = _entries(trieIndex).FirstChildEntryIndex

                ' Equal only when trieIndex was not already a link, because CheckParentTrieIndex
                ' replaces a link by its target.
                If trieIndex = entryIndex Then

                    ' Exit Function returns False: an entry with children cannot be a link, and a
                    ' link to an ancestor would make the descendant walks re-enter the same
                    ' subtree without end.
                    If firstChildEntryIndex <> -1 OrElse IsAncestor(linkedToTrieIndex, trieIndex) Then Exit Function

                    If flag Then

                        ' Full scope keeps both top bits, e.g. a link to 9 is stored as -11.
                        _entries(trieIndex).FirstChildEntryIndex = (Not linkedToTrieIndex) - 1
                        _entries(trieIndex).Value = Nothing

                    Else

                        ' Child-only scope clears bit 30, so (value And ciFullScope) no longer
                        ' equals ciFullScope; a link to 9 becomes &HBFFFFFF5.
                        _entries(trieIndex).FirstChildEntryIndex = ((Not linkedToTrieIndex) - 1) Xor ciScopeFlag

                    End If

                    _linkToCount += 1

                    Return True

                ElseIf trieIndex = linkedToTrieIndex Then

                    ' Already linked to the same target: a full-scope request upgrades a
                    ' child-only link and clears the value; a repeated request changes nothing and
                    ' still succeeds.
                    If flag AndAlso (_entries(entryIndex).FirstChildEntryIndex And ciScopeFlag) = 0 Then

                        _entries(entryIndex).FirstChildEntryIndex = _entries(entryIndex).FirstChildEntryIndex Or ciScopeFlag
                        _entries(entryIndex).Value = Nothing

                    End If

                    Return True

                End If

            End If

            Return False

        End Function

        ''' <summary>
        ''' Moves trieIndex right after newPreviousSiblingTrieIndex, taking that entry's parent. A
        ''' change of parent is refused if it would put the entry under itself or one of its
        ''' descendants, or if the new parent already has a child with the same key.
        ''' </summary>
        Public Function MoveAfter(trieIndex As Integer,
                                  newPreviousSiblingTrieIndex As Integer) As Boolean

            If CheckTrieIndex(trieIndex) AndAlso CheckTrieIndex(newPreviousSiblingTrieIndex) Then

                Dim parentEntryIndex = _entries(newPreviousSiblingTrieIndex).ParentEntryIndex

                If parentEntryIndex = _entries(trieIndex).ParentEntryIndex OrElse
                   (parentEntryIndex <> trieIndex AndAlso Not IsAncestor(trieIndex, parentEntryIndex) AndAlso TryIndexOfCore(parentEntryIndex, _entries(trieIndex).Key) = -1) Then

                    Entry.Move(Me, trieIndex, parentEntryIndex, newPreviousSiblingTrieIndex)

                    Return True

                End If

            End If

            Return False

        End Function

        Public Function MoveBefore(trieIndex As Integer,
                                   newNextSiblingTrieIndex As Integer) As Boolean

            If CheckTrieIndex(trieIndex) AndAlso CheckTrieIndex(newNextSiblingTrieIndex) Then

                Dim parentEntryIndex = _entries(newNextSiblingTrieIndex).ParentEntryIndex

                If parentEntryIndex = _entries(trieIndex).ParentEntryIndex OrElse
                   (parentEntryIndex <> trieIndex AndAlso Not IsAncestor(trieIndex, parentEntryIndex) AndAlso TryIndexOfCore(parentEntryIndex, _entries(trieIndex).Key) = -1) Then

                    ' Placing before an entry means placing after its previous sibling, or at the
                    ' front when that is -1.
                    Entry.Move(Me, trieIndex, parentEntryIndex, _entries(newNextSiblingTrieIndex).PreviousSiblingEntryIndex)

                    Return True

                End If

            End If

            Return False

        End Function

        ''' <summary>
        ''' Removes the key under the root with its whole subtree; a missing key makes RemoveAt get
        ''' -1 and return False.
        ''' </summary>
        Public Function Remove(key As TKey) As Boolean

            Return RemoveAt(TryIndexOfCore(-1, key))

        End Function

        Public Function Remove(parentTrieIndex As Integer, key As TKey) As Boolean

            Return RemoveAt(TryIndexOfCore(parentTrieIndex, key))

        End Function

        Public Function Remove(ParamArray keys() As TKey) As Boolean

            Return RemoveAt(TryIndexOf(-1, keys))

        End Function

        Public Function Remove(parentTrieIndex As Integer, ParamArray keys() As TKey) As Boolean

            Return RemoveAt(TryIndexOf(parentTrieIndex, keys))

        End Function

        ''' <summary>
        ''' Removes an entry and every descendant without recursion. Only the first entry is
        ''' unlinked from its siblings and parent; descendants are only taken off their bucket
        ''' chains, because their whole sibling lists disappear with them. Freed slots go onto the
        ''' free list, and links that pointed at a removed index are cleared.
        ''' </summary>
        Public Function RemoveAt(trieIndex As Integer) As Boolean

            ' True until the first entry has been freed; it makes the loop skip that entry's
            ' siblings and decides the result.
            Dim recursive = True
            Dim length = If(_entries Is Nothing, 0, _entries.Length)
            Dim stack As New Stack(Of Integer)

            stack.Push(trieIndex)
            While stack.Count

                trieIndex = stack.Pop

                If CheckTrieIndex(trieIndex) Then

                    Dim removedEntry = _entries(trieIndex)
                    Dim bucketIndex = GetBucketIndex(removedEntry.HashCode, removedEntry.ParentEntryIndex, length)

                    ' A link has no children of its own to remove, only the link count to lower; a
                    ' real parent pushes its first child, whose siblings are pushed in turn.
                    If removedEntry.FirstChildEntryIndex < -1 Then

                        _linkToCount -= 1

                    ElseIf removedEntry.FirstChildEntryIndex > -1 Then

                        stack.Push(removedEntry.FirstChildEntryIndex)

                    End If

                    ' The bucket index uses the length captured before the loop; nothing in the
                    ' loop resizes the arrays.
                    Free(trieIndex, bucketIndex, recursive)
                    ' The slot becomes the free-list head; its zero parent and first child make
                    ' CheckTrieIndex reject it from now on.
                    _entries(trieIndex) = New Entry(_nextFreeEntryIndex)
                    _nextFreeEntryIndex = trieIndex
                    _count -= 1
                    ' Skipped when no links exist, since UnlinkLinksTo scans the whole array.
                    If _linkToCount Then UnlinkLinksTo(trieIndex)

                    If recursive Then
                        recursive = False
                    ElseIf removedEntry.NextSiblingEntryIndex <> -1 Then
                        stack.Push(removedEntry.NextSiblingEntryIndex)
                    End If

                End If

            End While

            ' False only when the first index was not live, since then nothing was freed.
            Return Not recursive

        End Function

        ''' <summary>
        ''' Moves an entry to the end of another parent's children; -1 moves it under the root. A
        ''' linked new parent is replaced by its target before the later checks run.
        ''' </summary>
        Public Function SetParentTrieIndex(trieIndex As Integer,
                                           newParentTrieIndex As Integer) As Boolean

            If CheckTrieIndex(trieIndex) AndAlso
               (newParentTrieIndex = -1 OrElse CheckParentTrieIndex(newParentTrieIndex)) AndAlso
               newParentTrieIndex <> _entries(trieIndex).ParentEntryIndex AndAlso
               trieIndex <> newParentTrieIndex AndAlso
               Not IsAncestor(trieIndex, newParentTrieIndex) AndAlso
               TryIndexOfCore(newParentTrieIndex, _entries(trieIndex).Key) = -1 Then

                Entry.Move(Me, trieIndex, newParentTrieIndex, LastChildTrieIndex(newParentTrieIndex))

                Return True

            End If

            Return False

        End Function

        ''' <summary>
        ''' Changes the key of an existing child of root. If oldKey does not exist, newKey is added.
        ''' </summary>
        ''' <param name="oldKey">The old key</param>
        ''' <param name="newKey">The new key replacing the old one</param>
        Public Function Transcode(oldKey As TKey,
                                  newKey As TKey) As Boolean

            ' Fails when newKey already exists under the root, including when it equals oldKey. A
            ' missing oldKey leads to newKey being created instead.
            If TryIndexOfCore(-1, newKey) = -1 Then

                Dim trieIndex = TryIndexOfCore(-1, oldKey)
                If trieIndex = -1 Then
                    IndexOfCore(-1, newKey)
                Else
                    TranscodeCore(-1, newKey, trieIndex)
                End If
                Return True

            Else

                Return False

            End If

        End Function

        ''' <summary>
        ''' Changes the key of an existing child of parent. If oldKey does not exist, newKey is added.
        ''' </summary>
        ''' <param name="parentTrieIndex">The parent index</param>
        ''' <param name="oldKey">The old key</param>
        ''' <param name="newKey">The new key replacing the old one</param>
        Public Function Transcode(parentTrieIndex As Integer,
                                  oldKey As TKey,
                                  newKey As TKey) As Boolean

            If TryIndexOfCore(parentTrieIndex, newKey) = -1 Then

                Dim trieIndex = TryIndexOfCore(parentTrieIndex, oldKey)

                If trieIndex = -1 Then
                    IndexOfCore(parentTrieIndex, newKey)
                Else
                    TranscodeCore(parentTrieIndex, newKey, trieIndex)
                End If
                Return True

            Else

                Return False

            End If

        End Function

        ''' <summary>
        ''' Renames an entry in place; its position among its siblings, its children and its value
        ''' stay unchanged.
        ''' </summary>
        Public Function Transcode(trieIndex As Integer,
                                  newKey As TKey) As Boolean

            If CheckTrieIndex(trieIndex) AndAlso
               TryIndexOfCore(_entries(trieIndex).ParentEntryIndex, newKey) = -1 Then

                TranscodeCore(_entries(trieIndex).ParentEntryIndex, newKey, trieIndex)
                Return True

            Else

                Return False

            End If

        End Function

        ''' <summary>
        ''' value is left untouched when the key is missing; the result is -1 then.
        ''' </summary>
        Public Function TryGetValue(key As TKey, ByRef value As TValue) As Integer

            Dim result = TryIndexOfCore(-1, key)
            If result <> -1 Then value = _entries(GetTrieIndexFullScope(result)).Value
            Return result

        End Function

        ''' <summary>
        ''' The call replaces a linked parent by its target before the lookup; its Boolean result is
        ''' not needed.
        ''' </summary>
        Public Function TryGetValue(parentTrieIndex As Integer, key As TKey, ByRef value As TValue) As Integer

            CheckParentTrieIndex(parentTrieIndex)
            Dim result = TryIndexOfCore(parentTrieIndex, key)
            If result <> -1 Then value = _entries(GetTrieIndexFullScope(result)).Value
            Return result

        End Function

        Public Function TryGetValue(keys() As TKey, ByRef value As TValue) As Integer

            Dim result = TryIndexOf(-1, keys)
            If result <> -1 Then value = _entries(GetTrieIndexFullScope(result)).Value
            Return result

        End Function

        Public Function TryGetValue(parentTrieIndex As Integer, keys() As TKey, ByRef value As TValue) As Integer

            Dim result = TryIndexOf(parentTrieIndex, keys)
            If result <> -1 Then value = _entries(GetTrieIndexFullScope(result)).Value
            Return result

        End Function

        Public Function TryIndexOf(ByVal key As TKey) As Integer

            Return TryIndexOfCore(-1, key)

        End Function

        Public Function TryIndexOf(ByVal parentTrieIndex As Integer,
                                   ByVal key As TKey) As Integer

            Return TryIndexOfCore(parentTrieIndex, key)

        End Function

        ''' <summary>
        ''' Looks up without creating; the caller supplies the hash, which must match
        ''' GetHashCode(key) for a hit. A linked parent is not replaced by its target here.
        ''' </summary>
        Public Function TryIndexOf(ByVal parentTrieIndex As Integer,
                                          ByVal key As TKey,
                                          ByVal hashCode As Integer) As Integer

            Dim length As Integer

            If _entries Is Nothing Then

                Return -1

            Else

                length = _entries.Length
                Return GetEntryIndex(key,
                                     hashCode,
                                     GetBucketIndex(hashCode, parentTrieIndex, length),
                                     parentTrieIndex)

            End If

        End Function

        Public Function TryIndexOf(ParamArray keys() As TKey) As Integer

            Return TryIndexOf(-1, keys)

        End Function

        ''' <summary>
        ''' Gets the trie(e)dex of a multilevel structured trie. Parents must exists
        ''' </summary>
        ''' <param name="parentTrieIndex">The root trieIndex to search from</param>
        ''' <param name="keys">Array of keys like a path structure</param>
        ''' <returns>TrieIndex of the path, -1 if any segment does not exist or <paramref name="parentTrieIndex"/> if no keys are given</returns>
        Public Function TryIndexOf(ByVal parentTrieIndex As Integer, ParamArray keys() As TKey) As Integer

            ' Walks one segment at a time with TryIndexOfCore and stops at the first missing one;
            ' each segment is looked up under the previous index as stored, without following
            ' links.
            Dim len = If(keys Is Nothing, 0, keys.Length)

            If len <> 0 Then

                For i = 0 To len - 1

                    parentTrieIndex = TryIndexOfCore(parentTrieIndex, keys(i))
                    If parentTrieIndex = -1 Then Return -1

                Next

            End If

            Return parentTrieIndex

        End Function

        ''' <summary>
        ''' Removes the link of trieIndex to another triedex
        ''' </summary>
        ''' <param name="trieIndex">The current trieIndex</param>
        Public Sub Unlink(trieIndex As Integer)

            ' Resetting the first child to -1 leaves the entry as a childless ordinary node.
            If CheckTrieIndex(trieIndex) AndAlso _entries(trieIndex).FirstChildEntryIndex < -1 Then

                _entries(trieIndex).FirstChildEntryIndex = -1
                _linkToCount -= 1

            End If

        End Sub

        ''' <summary>
        ''' Skips range and liveness checks: any index from 0 up is read directly, and a link
        ''' returns its target's first child.
        ''' </summary>
        Public ReadOnly Property UnsafeFirstChildTrieIndex(parentTrieIndex As Integer) As Integer
            Get

                If parentTrieIndex < 0 Then

                    Return _root.FirstChildEntryIndex

                Else

                    Dim firstChildEntryIndex = _entries(parentTrieIndex).FirstChildEntryIndex
                    Return If(firstChildEntryIndex < -1, _entries(GetLinkedToParentTrieIndex(parentTrieIndex)).FirstChildEntryIndex, firstChildEntryIndex)

                End If

            End Get

        End Property

        ''' <summary>
        ''' This method does not perform any range checks and may causes unwanted behaviors. It is strongly recommended to use Key(trieIndex) property in place of this method.
        ''' </summary>
        ''' <param name="trieIndex">The current trieIndex</param>
        ''' <returns>The key which can be Nothing or throws exceptions in case of invalid trieIndex</returns>
        Public ReadOnly Property UnsafeKey(trieIndex As Integer) As TKey
            Get

                Return If(trieIndex = -1,
                          Nothing,
                          _entries(trieIndex).Key)

            End Get
        End Property

        ''' <summary>
        ''' Reads the stored parent without checks; -1 for the root.
        ''' </summary>
        Public ReadOnly Property UnsafeParentTrieIndex(trieIndex As Integer) As Integer
            Get

                Return If(trieIndex = -1,
                          -1,
                          _entries(trieIndex).ParentEntryIndex)

            End Get
        End Property

        ''' <summary>
        ''' Reads the stored value without checks or link redirection; -1 gives the root value.
        ''' </summary>
        Public ReadOnly Property UnsafeValue(trieIndex As Integer) As TValue
            Get

                Return If(trieIndex = -1,
                          _root.Value,
                          _entries(trieIndex).Value)

            End Get
        End Property

#End Region

#Region "Protected Properties"
        ''' <summary>
        ''' The base property returns the field that is initialized from this property; during field
        ''' initialization that field is still False, so only an override returning True turns on
        ''' CreateEntryCore in IndexOfCore.
        ''' </summary>
        Protected Overridable ReadOnly Property CreateEntrySupported As Boolean
            Get

                Return _createEntrySupported

            End Get
        End Property

#End Region

#Region "Protected Functions"
        ''' <summary>
        ''' Nothing keys share _nullHashCode; with no comparer the key's own GetHashCode is used.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Overloads Shared Function GetHashCode(key As TKey, comparer As IEqualityComparer(Of TKey)) As Integer

            If key Is Nothing Then Return _nullHashCode
            Return If(comparer Is Nothing,
                      key.GetHashCode,
                      comparer.GetHashCode(key))

        End Function

#End Region

#Region "Public Functions"
        Public Overloads Function GetHashCode(key As TKey) As Integer

            Return GetHashCode(key, _comparer)

        End Function

        ''' <summary>
        ''' Resets the trie to empty, including the root's value and Register flags. With a capacity
        ''' given at construction the arrays are reallocated at that size; otherwise they are
        ''' dropped and Resize allocates again on the next insertion.
        ''' </summary>
        Public Sub Clear()

            ' Any nonzero _minBucketsIndex counts as True.
            If _minBucketsIndex Then

                ReDim _buckets(_minBucketsIndex)
                CommonFunctions.MemSet(_buckets, 255)

                ReDim _entries(_minBucketsIndex)

            Else

                _entries = Nothing
                _buckets = Nothing

            End If

            _count = 0
            _linkToCount = 0
            _nextFreeEntryIndex = -1
            _root = New Entry With {.FirstChildEntryIndex = -1,
                                    .NextSiblingEntryIndex = -1,
                                    .PreviousSiblingEntryIndex = -1}

        End Sub

        ''' <summary>
        ''' Removes the parent's children but keeps the parent; a negative index clears the whole
        ''' trie, and a linked index clears its target's children because CheckParentTrieIndex
        ''' replaces it.
        ''' </summary>
        Public Sub Clear(parentTrieIndex As Integer)

            If parentTrieIndex < 0 Then

                Clear()

            ElseIf CheckParentTrieIndex(parentTrieIndex) Then

                Dim entryIndex = _entries(parentTrieIndex).FirstChildEntryIndex

                While entryIndex <> -1

                    RemoveAt(entryIndex)
                    ' RemoveAt moves the parent's first-child pointer to the next sibling, so
                    ' re-reading it advances the loop until it reaches -1.
                    entryIndex = _entries(parentTrieIndex).FirstChildEntryIndex

                End While

            End If

        End Sub

        ''' <summary>
        ''' ignoreComparer comes from the entry's Register bit 31. With it set, or with no comparer,
        ''' default equality applies: a Nothing x matches a Nothing y or a y equal to the default of
        ''' TKey. The hash codes compared before this still come from _comparer.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Overloads Function Equals(x As TKey, y As TKey, ignoreComparer As Integer) As Boolean

            If ignoreComparer Then

                Return If(x Is Nothing, y Is Nothing OrElse y.Equals(Nothing), x.Equals(y))

            ElseIf _comparer Is Nothing Then

                Return If(x Is Nothing, y Is Nothing OrElse y.Equals(Nothing), x.Equals(y))

            Else

                Return _comparer.Equals(x, y)

            End If

        End Function

        ''' <summary>
        ''' The copy shares the comparer but is built by the comparer-only constructor, so
        ''' _defaultValue and _minBucketsIndex take their initial values; entries are copied as
        ''' structs, so reference-type keys and values are shared.
        ''' </summary>
        Public Function Copy() As Trie(Of TKey, TValue)

            Return CopyTo(Of Trie(Of TKey, TValue))(New Trie(Of TKey, TValue)(_comparer))

        End Function

        Public Function Copy(fnCopyValue As Func(Of TValue, TValue)) As Trie(Of TKey, TValue)

            Return UpdateValues(Of Trie(Of TKey, TValue))(Copy(), fnCopyValue)

        End Function

        Public Function Copy(fnCopyValue As Func(Of Integer, TValue, TValue)) As Trie(Of TKey, TValue)

            Return UpdateValues(Of Trie(Of TKey, TValue))(Copy(), fnCopyValue)

        End Function

        ''' <summary>
        ''' Copies the arrays at full length, free slots and free list included, so every trie index
        ''' stays the same in the copy.
        ''' </summary>
        Protected Function CopyTo(Of TTrie As Trie(Of TKey, TValue))(trie As TTrie) As TTrie

            If _entries IsNot Nothing Then

                Dim length = _buckets.Length

                ReDim trie._buckets(length - 1)
                Array.Copy(_buckets, trie._buckets, length)

                ReDim trie._entries(length - 1)
                Array.Copy(_entries, trie._entries, length)

            End If

            trie._count = _count
            trie._linkToCount = _linkToCount
            trie._nextFreeEntryIndex = _nextFreeEntryIndex
            trie._root = _root

            Return trie

        End Function

        ''' <summary>
        ''' Lazily walks the direct children; a negative index means the root, and a link yields its
        ''' target's children.
        ''' </summary>
        Public Iterator Function GetChildren(parentTrieIndex As Integer) As IEnumerable(Of Integer)

            Dim index = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))
            While index >= 0

                Yield index
                index = _entries(index).NextSiblingEntryIndex

            End While

        End Function

        ''' <summary>
        ''' Yields the indexes at one depth, where 0 means the root's children, by a breadth-first
        ''' walk that queues the first child of each sibling list. A negative level yields -1, the
        ''' root itself. Links contribute their target's children to the next level.
        ''' </summary>
        Public Iterator Function GetGeneration(level As Integer) As IEnumerable(Of Integer)

            Dim currentLevel As Integer
            Dim entryIndex As Integer
            Dim queue As Queue(Of Integer)
            Dim queueNext As Queue(Of Integer)
            Dim linkedEntryIndex As Integer

            If level < 0 Then

                Yield -1

            Else

                currentLevel = 0
                entryIndex = _root.FirstChildEntryIndex
                queue = New Queue(Of Integer)

                ' The root's first child is queued even when it is -1; the inner loop then yields
                ' nothing.
                queue.Enqueue(entryIndex)

                While queue.Count

                    If currentLevel = level Then

                        Do

                            entryIndex = queue.Dequeue
                            While entryIndex <> -1

                                Yield entryIndex
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex

                            End While

                        Loop While queue.Count

                        Return

                    Else

                        queueNext = New Queue(Of Integer)

                        Do

                            entryIndex = queue.Dequeue
                            While entryIndex <> -1

                                ' A link contributes its target's child list, so with two links to
                                ' one target that list appears twice at the next level.
                                If _entries(entryIndex).FirstChildEntryIndex < -1 Then

                                    linkedEntryIndex = GetLinkedToParentTrieIndex(entryIndex)

                                    If _entries(linkedEntryIndex).FirstChildEntryIndex >= 0 Then

                                        queueNext.Enqueue(_entries(linkedEntryIndex).FirstChildEntryIndex)

                                    End If

                                ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then

                                    queueNext.Enqueue(_entries(entryIndex).FirstChildEntryIndex)

                                End If

                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex

                            End While

                        Loop While queue.Count

                        queue = queueNext
                        currentLevel += 1

                    End If

                End While

            End If

        End Function

        ''' <summary>
        ''' Same walk as GetGeneration, yielding key-value pairs; a negative level yields nothing
        ''' instead of the root.
        ''' </summary>
        Public Iterator Function GetGenerationItems(level As Integer) As IEnumerable(Of KeyValuePair(Of TKey, TValue))

            Dim currentLevel As Integer
            Dim entryIndex As Integer
            Dim queue As Queue(Of Integer)
            Dim queueNext As Queue(Of Integer)
            Dim linkedEntryIndex As Integer

            If level >= 0 Then

                currentLevel = 0
                entryIndex = _root.FirstChildEntryIndex
                queue = New Queue(Of Integer)

                queue.Enqueue(entryIndex)

                While queue.Count

                    If currentLevel = level Then

                        Do

                            entryIndex = queue.Dequeue
                            While entryIndex <> -1

                                Yield _entries(entryIndex).ToKeyValuePair
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex

                            End While

                        Loop While queue.Count

                        Return

                    Else

                        queueNext = New Queue(Of Integer)

                        Do

                            entryIndex = queue.Dequeue
                            While entryIndex <> -1

                                If _entries(entryIndex).FirstChildEntryIndex < -1 Then

                                    linkedEntryIndex = GetLinkedToParentTrieIndex(entryIndex)

                                    If _entries(linkedEntryIndex).FirstChildEntryIndex >= 0 Then

                                        queueNext.Enqueue(_entries(linkedEntryIndex).FirstChildEntryIndex)

                                    End If

                                ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then

                                    queueNext.Enqueue(_entries(entryIndex).FirstChildEntryIndex)

                                End If

                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex

                            End While

                        Loop While queue.Count

                        queue = queueNext
                        currentLevel += 1

                    End If

                End While

            End If

        End Function

        ''' <summary>
        ''' Same walk as GetGenerationItems, yielding only keys.
        ''' </summary>
        Public Iterator Function GetGenerationKeys(level As Integer) As IEnumerable(Of TKey)

            Dim currentLevel As Integer
            Dim entryIndex As Integer
            Dim queue As Queue(Of Integer)
            Dim queueNext As Queue(Of Integer)
            Dim linkedEntryIndex As Integer

            If level >= 0 Then

                currentLevel = 0
                entryIndex = _root.FirstChildEntryIndex
                queue = New Queue(Of Integer)

                queue.Enqueue(entryIndex)

                While queue.Count

                    If currentLevel = level Then

                        Do

                            entryIndex = queue.Dequeue
                            While entryIndex <> -1

                                Yield _entries(entryIndex).Key
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex

                            End While

                        Loop While queue.Count

                        Return

                    Else

                        queueNext = New Queue(Of Integer)

                        Do

                            entryIndex = queue.Dequeue
                            While entryIndex <> -1

                                If _entries(entryIndex).FirstChildEntryIndex < -1 Then

                                    linkedEntryIndex = GetLinkedToParentTrieIndex(entryIndex)

                                    If _entries(linkedEntryIndex).FirstChildEntryIndex >= 0 Then

                                        queueNext.Enqueue(_entries(linkedEntryIndex).FirstChildEntryIndex)

                                    End If

                                ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then

                                    queueNext.Enqueue(_entries(entryIndex).FirstChildEntryIndex)

                                End If

                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex

                            End While

                        Loop While queue.Count

                        queue = queueNext
                        currentLevel += 1

                    End If

                End While

            End If

        End Function

        ''' <summary>
        ''' Same walk, yielding values as stored; full-scope links are not redirected, so a link
        ''' yields its own stored value.
        ''' </summary>
        Public Iterator Function GetGenerationValues(level As Integer) As IEnumerable(Of TValue)

            Dim currentLevel As Integer
            Dim entryIndex As Integer
            Dim queue As Queue(Of Integer)
            Dim queueNext As Queue(Of Integer)
            Dim linkedEntryIndex As Integer

            If level >= 0 Then

                currentLevel = 0
                entryIndex = _root.FirstChildEntryIndex
                queue = New Queue(Of Integer)

                queue.Enqueue(entryIndex)

                While queue.Count

                    If currentLevel = level Then

                        Do

                            entryIndex = queue.Dequeue
                            While entryIndex <> -1

                                Yield _entries(entryIndex).Value
                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex

                            End While

                        Loop While queue.Count

                        Return

                    Else

                        queueNext = New Queue(Of Integer)

                        Do

                            entryIndex = queue.Dequeue
                            While entryIndex <> -1

                                If _entries(entryIndex).FirstChildEntryIndex < -1 Then

                                    linkedEntryIndex = GetLinkedToParentTrieIndex(entryIndex)

                                    If _entries(linkedEntryIndex).FirstChildEntryIndex >= 0 Then

                                        queueNext.Enqueue(_entries(linkedEntryIndex).FirstChildEntryIndex)

                                    End If

                                ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then

                                    queueNext.Enqueue(_entries(entryIndex).FirstChildEntryIndex)

                                End If

                                entryIndex = _entries(entryIndex).NextSiblingEntryIndex

                            End While

                        Loop While queue.Count

                        queue = queueNext
                        currentLevel += 1

                    End If

                End While

            End If

        End Function


        ''' <summary>
        ''' Yields each direct child's stored hash code, key and value in sibling order.
        ''' </summary>
        Public Iterator Function GetHashCodeKeyValueTuple(parentTrieIndex As Integer) As IEnumerable(Of (hashCode As Integer,
                                                                                                         key As TKey,
                                                                                                         value As TValue))

            Dim index = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))
            While index >= 0

                Yield (_entries(index).HashCode, _entries(index).Key, _entries(index).Value)
                index = _entries(index).NextSiblingEntryIndex

            End While

        End Function

        ''' <summary>
        ''' Yields direct children as key-value pairs; unlike GetItems with an order mode, keys are
        ''' single segments, not paths.
        ''' </summary>
        Public Iterator Function GetItems(parentTrieIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey, TValue))

            Dim index = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))
            While index >= 0

                Yield _entries(index).ToKeyValuePair
                index = _entries(index).NextSiblingEntryIndex

            End While

        End Function

        Public Iterator Function GetKeys(parentTrieIndex As Integer) As IEnumerable(Of TKey)

            Dim index = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))
            While index >= 0

                Yield _entries(index).Key
                index = _entries(index).NextSiblingEntryIndex

            End While

        End Function

        ''' <summary>
        ''' Values are read as stored, without following full-scope links.
        ''' </summary>
        Public Iterator Function GetValues(parentTrieIndex As Integer) As IEnumerable(Of TValue)

            Dim index = If(parentTrieIndex < 0, _root.FirstChildEntryIndex, If(CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))
            While index >= 0

                Yield _entries(index).Value
                index = _entries(index).NextSiblingEntryIndex

            End While

        End Function


#End Region

#Region "Protected Functions"
        ''' <summary>
        ''' Replaces a linked index by its target through ByRef, then tests liveness; any link
        ''' counts here, whatever its scope. -1 and out-of-range indexes give False without change.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function CheckParentTrieIndex(ByRef parentTrieIndex As Integer) As Boolean

            If _count AndAlso parentTrieIndex >= 0 AndAlso parentTrieIndex < _entries.Length Then

                If _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then parentTrieIndex = GetLinkedToParentTrieIndex(parentTrieIndex)
                ' Integer to Boolean: only a slot whose parent and first child are both 0, the
                ' state of a free or never-used slot, is not live.
                Return _entries(parentTrieIndex).ParentEntryIndex OrElse _entries(parentTrieIndex).FirstChildEntryIndex

            End If

            Return False

        End Function

        ''' <summary>
        ''' Same liveness test without link resolution; a link entry counts as live itself.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function CheckTrieIndex(trieIndex As Integer) As Boolean

            Return _count AndAlso
                   trieIndex >= 0 AndAlso
                   trieIndex < _entries.Length AndAlso
                   (_entries(trieIndex).ParentEntryIndex OrElse _entries(trieIndex).FirstChildEntryIndex)

        End Function

        ''' <summary>
        ''' Like CheckParentTrieIndex but resolves only full-scope links, the ones through which
        ''' values are read.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function CheckTrieIndexFullScope(ByRef trieIndex As Integer) As Boolean

            If _count AndAlso trieIndex >= 0 AndAlso trieIndex < _entries.Length Then

                Dim firstChildEntryIndex = _entries(trieIndex).FirstChildEntryIndex

                If firstChildEntryIndex < -1 AndAlso (firstChildEntryIndex And ciFullScope) = ciFullScope Then

                    trieIndex = GetLinkedToParentTrieIndex(trieIndex)

                End If

                Return _entries(trieIndex).ParentEntryIndex OrElse _entries(trieIndex).FirstChildEntryIndex

            End If

            Return False

        End Function


        ''' <summary>
        ''' Takes an entry off its bucket chain and, when asked, off its parent's child list. The
        ''' entry's own fields are left for the caller to overwrite or reuse.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Sub Free(entryIndex As Integer,
                           bucketIndex As Integer,
                           includeRelationships As Boolean)

            ' -1 means the entry heads the chain, so the bucket itself is pointed at its
            ' successor.
            Dim prev = GetPreviousEntryIndex(bucketIndex, entryIndex)

            If prev = -1 Then

                _buckets(bucketIndex) = _entries(entryIndex).NextEntryIndex

            Else

                _entries(prev).NextEntryIndex = _entries(entryIndex).NextEntryIndex

            End If

            If includeRelationships Then

                FreeRelationships(entryIndex)

            End If

        End Sub

        ''' <summary>
        ''' Unlinks an entry from its siblings and fixes the parent's first and last child, with
        ''' _root standing in for parent -1. The entry keeps its old sibling indexes.
        ''' </summary>
        Protected Sub FreeRelationships(entryIndex As Integer)

            Dim prev = _entries(entryIndex).PreviousSiblingEntryIndex
            Dim [next] = _entries(entryIndex).NextSiblingEntryIndex
            Dim parent = _entries(entryIndex).ParentEntryIndex

            If prev <> -1 Then

                _entries(prev).NextSiblingEntryIndex = [next]

            ElseIf parent = -1 Then

                _root.FirstChildEntryIndex = [next]

            Else

                _entries(parent).FirstChildEntryIndex = [next]

            End If

            ' When the entry was last, its predecessor becomes the last child; with no predecessor
            ' either, Register keeps an old index, which readers ignore because the first child is
            ' now -1.
            If [next] <> -1 Then

                _entries([next]).PreviousSiblingEntryIndex = prev

            ElseIf prev <> -1 Then

                If parent = -1 Then

                    _root.Register = (_root.Register And ciIgnoreComparerMask) Or prev

                Else

                    _entries(parent).Register = (_entries(parent).Register And ciIgnoreComparerMask) Or prev

                End If

            End If

        End Sub

        ''' <summary>
        ''' Mixes hash and parent so the same key under different parents usually lands in different
        ''' buckets. Both are taken as unsigned 32-bit values in a Long; the largest product plus
        ''' parent stays below Long.MaxValue. Example: hash 1, parent -1 (4294967295), length 7:
        ''' 718678369 + 4294967295 = 5013645664, and 5013645664 Mod 7 = 6.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Shared Function GetBucketIndex(hashCode As Integer, parentTrieIndex As Integer, length As Integer) As Integer
            Return CInt((clPreHashCodeMultiplier * (hashCode And &HFFFFFFFFL) + (parentTrieIndex And &HFFFFFFFFL)) Mod length)
        End Function

        ''' <summary>
        ''' Same result as the other overload when preHashCode comes from GetPreHashCode, letting a
        ''' caller reuse the product across parents.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Shared Function GetBucketIndex(preHashCode As Long, parentTrieIndex As Integer, length As Integer) As Integer

            Return CInt((preHashCode + (parentTrieIndex And &HFFFFFFFFL)) Mod length)

        End Function

        ''' <summary>
        ''' Scans one bucket chain for an entry with the same hash, the same parent and an equal
        ''' key; -1 when none matches or the arrays do not exist yet.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function GetEntryIndex(key As TKey, hashCode As Integer, bucketIndex As Integer, parentEntryIndex As Integer) As Integer

            If _entries IsNot Nothing Then

                Dim i = _buckets(bucketIndex)

                While i <> -1

                    With _entries(i)

                        ' The parent check is needed because chains mix entries of different
                        ' parents whose bucket indexes coincide.
                        If .HashCode = hashCode AndAlso .ParentEntryIndex = parentEntryIndex AndAlso Equals(key, .Key, .Register And ciIgnoreComparerFlag) Then Return i
                        i = .NextEntryIndex

                    End With

                End While

            End If

            Return -1

        End Function

        Protected Shared Function GetPreHashCode(hashCode As Integer) As Long

            Return clPreHashCodeMultiplier * (hashCode And &HFFFFFFFFL)

        End Function

        ''' <summary>
        ''' No range check; returns the link target only for a full-scope link, otherwise the index
        ''' itself.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function GetTrieIndexFullScope(trieIndex As Integer) As Integer

            Dim firstChildEntryIndex = _entries(trieIndex).FirstChildEntryIndex

            Return If(firstChildEntryIndex >= -1 OrElse (firstChildEntryIndex And ciFullScope) <> ciFullScope, trieIndex, GetLinkedToParentTrieIndex(trieIndex))

        End Function

        ''' <summary>
        ''' Follows a chain of links to the first target that is not itself a link and returns it.
        ''' After more than one hop the starting entry is rewritten to point straight at the final
        ''' target, keeping its scope. If the chain ends in a slot that is not live, or loops, the
        ''' starting link is removed and the starting index returned. For an index that is not a
        ''' link the decoded value is negative, the loop never runs and the index comes back
        ''' unchanged.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function GetLinkedToParentTrieIndex(parentTrieIndex As Integer) As Integer

            If _count Then

                Dim hashSet As HashSet(Of Integer) = Nothing
                ' Decodes the target: for a stored -11, Not gives 10, minus 1 gives 9, and the
                ' mask drops the scope bit of a child-only link.
                Dim entryIndex = ((Not _entries(parentTrieIndex).FirstChildEntryIndex) - 1) And ciLinkedToMask
                Dim parent As Boolean

                While entryIndex >= 0 AndAlso
                      entryIndex < _entries.Length AndAlso
                      (_entries(entryIndex).ParentEntryIndex OrElse _entries(entryIndex).FirstChildEntryIndex)

                    If _entries(entryIndex).FirstChildEntryIndex > -2 Then

                        ' Path compression: parent is True only after a hop through an
                        ' intermediate link.
                        If parent Then

                            ' A clear scope bit means child-only, so the new value is written in
                            ' the same Xor form; otherwise in the full-scope form.
                            If (_entries(parentTrieIndex).FirstChildEntryIndex And ciScopeFlag) = 0 Then

                                _entries(parentTrieIndex).FirstChildEntryIndex = ((Not entryIndex) - 1) Xor ciScopeFlag

                            Else

                                _entries(parentTrieIndex).FirstChildEntryIndex = (Not entryIndex) - 1

                            End If

                        End If

                        Return entryIndex

                    End If

                    ' The set starts with the origin, so a chain that returns to it or repeats any
                    ' entry stops here.
                    If hashSet Is Nothing Then hashSet = New HashSet(Of Integer) From {parentTrieIndex}
                    If Not hashSet.Add(entryIndex) Then Exit While

                    entryIndex = ((Not _entries(entryIndex).FirstChildEntryIndex) - 1) And ciLinkedToMask
                    parent = True

                End While

                ' Reached only when the chain has no live end; the link is dropped so later calls
                ' see an ordinary childless entry.
                If _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then

                    _entries(parentTrieIndex).FirstChildEntryIndex = -1
                    _linkToCount -= 1

                End If

            End If

            Return parentTrieIndex

        End Function


        ''' <summary>
        ''' Finds the key under the parent or creates it, computing the hash with _comparer.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function IndexOfCore(parentTrieIndex As Integer,
                                       key As TKey) As Integer

            Return IndexOfCore(parentTrieIndex,
                               key,
                               GetHashCode(key, _comparer))

        End Function

        ''' <summary>
        ''' Same as the two-argument overload with a caller-supplied hash. A linked parent is
        ''' resolved to its target first, but only while any links exist, and the arrays are
        ''' allocated on first use.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function IndexOfCore(ByVal parentTrieIndex As Integer,
                                       ByVal key As TKey,
                                       ByVal hashCode As Integer) As Integer

            If _linkToCount AndAlso _entries IsNot Nothing AndAlso parentTrieIndex >= 0 AndAlso parentTrieIndex < _entries.Length AndAlso _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then

                parentTrieIndex = GetLinkedToParentTrieIndex(parentTrieIndex)

            End If

            ' Resize on Nothing allocates three slots and returns 3.
            Dim length = If(_entries Is Nothing, Resize(), _entries.Length)
            Dim bucketIndex = GetBucketIndex(hashCode, parentTrieIndex, length)
            Dim entryIndex = GetEntryIndex(key, hashCode, bucketIndex, parentTrieIndex)

            If entryIndex = -1 Then

                ' When not enabled the same creation steps as CreateEntryCore run inline, so
                ' overrides of CreateEntryCore are bypassed.
                If _createEntrySupported Then

                    Return CreateEntryCore(parentTrieIndex, key, hashCode, length, bucketIndex)

                Else

                    If _nextFreeEntryIndex > -1 Then

                        entryIndex = _nextFreeEntryIndex
                        _nextFreeEntryIndex = _entries(entryIndex).NextEntryIndex

                    Else

                        entryIndex = _count
                        ' As in CreateEntryCore, growing changes the length, so the bucket is
                        ' recomputed.
                        If length = _count Then bucketIndex = GetBucketIndex(hashCode, parentTrieIndex, Resize())

                    End If

                    _entries(entryIndex) = New Entry(Me, parentTrieIndex, entryIndex, hashCode, key, _defaultValue, _buckets(bucketIndex))
                    _buckets(bucketIndex) = entryIndex
                    _count += 1

                End If

            End If

            Return entryIndex

        End Function

        ''' <summary>
        ''' Enlarges the internal arrays allowing to enlarge id capacity of the trie.
        ''' </summary>
        ''' <returns>Current length of entries array</returns>
        <MethodImpl(MethodImplOptions.AggressiveInlining)> Protected Function Resize() As Integer

            Dim result As Integer

            ' First allocation: three empty buckets and three slots.
            If _entries Is Nothing Then

                ReDim _buckets(2)
                _buckets(0) = -1
                _buckets(1) = -1
                _buckets(2) = -1

                ReDim _entries(2)
                _entries(0) = Nothing
                _entries(1) = Nothing
                _entries(2) = Nothing

                result = 3

            Else

                ' The array only grows when _count equals one of the listed sizes, each to the
                ' next size; any other count returns the current length unchanged. CreateEntryCore
                ' and IndexOfCore call this only when length equals _count with an empty free
                ' list, so slots 0 to _count - 1 are all live.
                Select Case _count

                    Case 3 : result = 7
                    Case 7 : result = 17
                    Case 17 : result = 37
                    Case 37 : result = 79
                    Case 79 : result = 163
                    Case 163 : result = 331
                    Case 331 : result = 673
                    Case 673 : result = 1361
                    Case 1361 : result = 2729
                    Case 2729 : result = 5471
                    Case 5471 : result = 10949
                    Case 10949 : result = 21911
                    Case 21911 : result = 43853
                    Case 43853 : result = 87719
                    Case 87719 : result = 175447
                    Case 175447 : result = 350899
                    Case 350899 : result = 701819
                    Case 701819 : result = 1403641
                    Case 1403641 : result = 2807303
                    Case 2807303 : result = 5614657
                    Case 5614657 : result = 11229331
                    Case 11229331 : result = 22458671
                    Case 22458671 : result = 44917381
                    Case 44917381 : result = 89478481
                    Case 89478481 : result = Integer.MaxValue
                    Case Else : Return _entries.Length

                End Select

                ReDim _buckets(result - 1)
                CommonFunctions.MemSet(_buckets, 255)

                Dim entries(result - 1) As Entry
                Array.Copy(_entries, entries, _entries.Length)
                _entries = entries

                ' Rehashes two live slots per step and then the last one; every listed size is
                ' odd, e.g. for 7 the loop covers 0 to 5 and the final call slot 6.
                For i = 0 To _count - 2 Step 2

                    UpdateEntry(i, result)
                    UpdateEntry(i + 1, result)

                Next

                UpdateEntry(_count - 1, result)

            End If

            Return result

        End Function

        ''' <summary>
        ''' Lookup without creation or link resolution; -1 when the arrays do not exist yet.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function TryIndexOfCore(parentTrieIndex As Integer, key As TKey) As Integer

            If _entries Is Nothing Then Return -1

            Dim keyHashCode = GetHashCode(key, _comparer)

            Return GetEntryIndex(key,
                                 keyHashCode,
                                 GetBucketIndex(keyHashCode, parentTrieIndex, _entries.Length),
                                 parentTrieIndex)

        End Function


        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Protected Function TryIndexOfCore(parentTrieIndex As Integer,
                                          key As TKey,
                                          hashCode As Integer) As Integer

            Return If(_entries Is Nothing,
                      -1,
                      Me.GetEntryIndex(key,
                                       hashCode,
                                       GetBucketIndex(hashCode, parentTrieIndex, _entries.Length),
                                       parentTrieIndex))

        End Function

        ''' <summary>
        ''' An iterator with no Yield, giving an empty sequence.
        ''' </summary>
        Protected Shared Iterator Function GetDescendantsEmpty() As IEnumerable(Of Integer)

        End Function

        Protected Shared Iterator Function GetItemsEmpty() As IEnumerable(Of KeyValuePair(Of TKey(), TValue))

        End Function


#End Region

#Region "Private Functions"
        ''' <summary>
        ''' Post-order walk: children before their parent, siblings left to right. Descend goes to
        ''' the leftmost leaf, pushing each ancestor; Traverse yields, then descends from the next
        ''' sibling or pops and yields the parent. A link descends into its target's children but is
        ''' itself yielded afterwards. For children A (with A1, A2) and B the order is A1, A2, A, B.
        ''' </summary>
        Private Iterator Function GetDescendantsPostOrder(ByVal entryIndex As Integer) As IEnumerable(Of Integer)

            Dim stack As New Stack(Of Integer)
            Dim linkedEntryIndex As Integer

Descend:
            While True

                ' A link whose target has children is pushed like a parent so it is yielded after
                ' them.
                If _entries(entryIndex).FirstChildEntryIndex < -1 Then

                    linkedEntryIndex = GetLinkedToParentTrieIndex(entryIndex)

                    If _entries(linkedEntryIndex).FirstChildEntryIndex > -1 Then

                        stack.Push(entryIndex)
                        entryIndex = _entries(linkedEntryIndex).FirstChildEntryIndex
                        Continue While

                    End If

                End If

                ' Stops at a leaf or at a link whose target has no children.
                If _entries(entryIndex).FirstChildEntryIndex <= -1 Then Exit While

                stack.Push(entryIndex)
                entryIndex = _entries(entryIndex).FirstChildEntryIndex

            End While

Traverse:
            Yield entryIndex

            If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then

                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                GoTo Descend

            End If

            ' With the stack empty and no further sibling the starting level is done.
            If stack.Count <> 0 Then

                entryIndex = stack.Pop
                GoTo Traverse

            End If

        End Function

        ''' <summary>
        ''' Pre-order walk: the next sibling is pushed before the first child, so the child's
        ''' subtree is popped first. For children A (with A1, A2) and B the order is A, A1, A2, B.
        ''' </summary>
        Private Iterator Function GetDescendantsPreOrder(entryIndex As Integer) As IEnumerable(Of Integer)
            Dim stack As Stack(Of Integer)
            stack = New Stack(Of Integer)()
            stack.Push(entryIndex)

            While (stack.Count <> 0)
                entryIndex = stack.Pop()
                Yield entryIndex

                If (Me._entries(entryIndex).NextSiblingEntryIndex <> -1) Then
                    stack.Push(Me._entries(entryIndex).NextSiblingEntryIndex)
                End If

                ' Continues from a link's target, so its children are walked as if they were the
                ' link's.
                If (Me._entries(entryIndex).FirstChildEntryIndex < -1) Then
                    entryIndex = Me.GetLinkedToParentTrieIndex(entryIndex)
                End If

                If (Me._entries(entryIndex).FirstChildEntryIndex > -1) Then
                    stack.Push(Me._entries(entryIndex).FirstChildEntryIndex)
                End If

            End While

        End Function

        ''' <summary>
        ''' Level-order walk: each queue holds first children of sibling lists at one depth. For
        ''' children A (with A1, A2) and B the order is A, B, A1, A2.
        ''' </summary>
        Private Iterator Function GetDescendantsTraverse(entryIndex As Integer) As IEnumerable(Of Integer)

            Dim queue As Queue(Of Integer)
            Dim queueNext As Queue(Of Integer)
            Dim i As Integer

            queue = New Queue(Of Integer)

            queue.Enqueue(entryIndex)

            While queue.Count

                queueNext = New Queue(Of Integer)

                Do

                    entryIndex = queue.Dequeue

                    While entryIndex > -1

                        Yield entryIndex

                        If _entries(entryIndex).FirstChildEntryIndex < -1 Then

                            i = GetLinkedToParentTrieIndex(entryIndex)

                            If _entries(i).FirstChildEntryIndex > -1 Then

                                queueNext.Enqueue(_entries(i).FirstChildEntryIndex)

                            End If

                        ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then

                            queueNext.Enqueue(_entries(entryIndex).FirstChildEntryIndex)

                        End If

                        entryIndex = _entries(entryIndex).NextSiblingEntryIndex

                    End While

                Loop While queue.Count

                queue = queueNext

            End While

        End Function

        ''' <summary>
        ''' Post-order walk like GetDescendantsPostOrder, keeping the current key path in a reused
        ''' list instead of calling GetPath per entry. level is the path position of the current
        ''' entry, and each yield copies path up to level into a new array. Below a link the path
        ''' continues with the target's child keys after the link's own key.
        ''' </summary>
        Private Iterator Function GetItemsPostOrder(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))

            Dim stack As New Stack(Of Integer)
            ' Starts from the full path of the first child, so yielded paths begin at the root
            ' even when the walk starts deeper.
            Dim path As New List(Of TKey)(GetPath(entryIndex))
            Dim level As Integer = path.Count - 1
            Dim linkedEntryIndex As Integer
            Dim result() As TKey

Descend:
            While True

                If _entries(entryIndex).FirstChildEntryIndex < -1 Then

                    linkedEntryIndex = GetLinkedToParentTrieIndex(entryIndex)

                    If _entries(linkedEntryIndex).FirstChildEntryIndex > -1 Then

                        stack.Push(entryIndex)
                        entryIndex = _entries(linkedEntryIndex).FirstChildEntryIndex
                        level += 1

                        If level = path.Count Then

                            path.Add(_entries(entryIndex).Key)

                        Else

                            path(level) = _entries(entryIndex).Key

                        End If
                        Continue While

                    End If

                End If

                If _entries(entryIndex).FirstChildEntryIndex <= -1 Then Exit While

                stack.Push(entryIndex)
                entryIndex = _entries(entryIndex).FirstChildEntryIndex
                level += 1

                If level = path.Count Then

                    path.Add(_entries(entryIndex).Key)

                Else

                    path(level) = _entries(entryIndex).Key

                End If

            End While

Traverse:
            ' A fresh array per item, because path keeps changing after the yield.
            ReDim result(level)
            path.CopyTo(0, result, 0, level + 1)
            Yield New KeyValuePair(Of TKey(), TValue)(result, _entries(entryIndex).Value)

            If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then

                entryIndex = _entries(entryIndex).NextSiblingEntryIndex
                ' A sibling replaces the key at the same level before descending.
                path(level) = _entries(entryIndex).Key
                GoTo Descend

            End If

            If stack.Count <> 0 Then

                entryIndex = stack.Pop
                ' Popping returns to the parent, one level up, whose key is still at that
                ' position.
                level -= 1
                GoTo Traverse

            End If

        End Function

        ''' <summary>
        ''' Pre-order walk that stacks each index with its level. When an entry is popped, path up
        ''' to level - 1 still holds its ancestors' keys, because everything pushed after it lies
        ''' deeper in its own subtree and a sibling pushed before it pops only after that subtree is
        ''' done.
        ''' </summary>
        Private Iterator Function GetItemsPreOrder(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))

            Dim stack As Stack(Of KeyValuePair(Of Integer, Integer))
            Dim path As List(Of TKey)
            Dim level As Integer
            Dim result() As TKey

            stack = New Stack(Of KeyValuePair(Of Integer, Integer))

            path = New List(Of TKey)(GetPath(entryIndex))
            stack.Push(New KeyValuePair(Of Integer, Integer)(entryIndex, path.Count - 1))

            While stack.Count

                With stack.Pop

                    level = .Value
                    ReDim result(level)
                    entryIndex = .Key

                End With

                ' The path grows by one when the entry is deeper than any seen before; otherwise
                ' it overwrites that position.
                If level = path.Count Then

                    path.Add(_entries(entryIndex).Key)

                Else

                    path(level) = _entries(entryIndex).Key

                End If

                path.CopyTo(0, result, 0, level + 1)

                Yield New KeyValuePair(Of TKey(), TValue)(result, _entries(entryIndex).Value)

                If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then

                    stack.Push(New KeyValuePair(Of Integer, Integer)(_entries(entryIndex).NextSiblingEntryIndex, level))

                End If

                If _entries(entryIndex).FirstChildEntryIndex < -1 Then

                    entryIndex = GetLinkedToParentTrieIndex(entryIndex)

                End If

                If _entries(entryIndex).FirstChildEntryIndex > -1 Then

                    stack.Push(New KeyValuePair(Of Integer, Integer)(_entries(entryIndex).FirstChildEntryIndex, level + 1))

                End If

            End While

        End Function


        ''' <summary>
        ''' Level-order walk that builds each path with GetPath, so below a link the path is where
        ''' the entry is stored, not the path through the link as in the other two modes.
        ''' </summary>
        Private Iterator Function GetItemsTraverse(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))

            Dim i As Integer
            Dim queue As Queue(Of Integer)
            Dim queueNext As Queue(Of Integer)

            queue = New Queue(Of Integer)

            queue.Enqueue(entryIndex)

            While queue.Count

                queueNext = New Queue(Of Integer)

                Do

                    entryIndex = queue.Dequeue

                    While entryIndex > -1

                        Yield New KeyValuePair(Of TKey(), TValue)(GetPath(entryIndex), _entries(entryIndex).Value)

                        If _entries(entryIndex).FirstChildEntryIndex < -1 Then

                            i = GetLinkedToParentTrieIndex(entryIndex)

                            If _entries(i).FirstChildEntryIndex > -1 Then

                                queueNext.Enqueue(_entries(i).FirstChildEntryIndex)

                            End If

                        ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then

                            queueNext.Enqueue(_entries(entryIndex).FirstChildEntryIndex)

                        End If

                        entryIndex = _entries(entryIndex).NextSiblingEntryIndex

                    End While

                Loop While queue.Count

                queue = queueNext

            End While
        End Function


        ''' <returns>Previous entry index or -1 if entry index not found or previous does not exists</returns>
        <MethodImpl(MethodImplOptions.AggressiveInlining)> Private Function GetPreviousEntryIndex(bucketIndex As Integer, entryIndex As Integer) As Integer

            ' Finds the chain predecessor of entryIndex; -1 both when it heads the chain and when
            ' it is not found.
            If _entries IsNot Nothing Then

                Dim i = _buckets(bucketIndex)
                Dim prev = -1

                While i <> -1

                    If i = entryIndex Then Return prev
                    prev = i
                    i = _entries(prev).NextEntryIndex

                End While

            End If

            Return -1

        End Function


        ''' <summary>
        ''' Clears every link whose stored target is linkedToTrieIndex.
        ''' </summary>
        Private Sub UnlinkLinksTo(linkedToTrieIndex As Integer)

            ' Scans every slot, free ones included; the stored target is decoded as in
            ' GetLinkedToParentTrieIndex and Unlink checks liveness.
            For i = 0 To _entries.Length - 1

                Dim firstChildEntryIndex = _entries(i).FirstChildEntryIndex
                If firstChildEntryIndex < -1 AndAlso (((Not firstChildEntryIndex) - 1) And ciLinkedToMask) = linkedToTrieIndex Then

                    Unlink(i)

                End If

            Next

        End Sub

        ''' <summary>
        ''' True when ancestorTrieIndex is on the parent chain above trieIndex, the index itself
        ''' excluded; -1 counts as the ancestor of every live entry.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function IsAncestor(ancestorTrieIndex As Integer, trieIndex As Integer) As Boolean

            While trieIndex > -1

                trieIndex = _entries(trieIndex).ParentEntryIndex
                If trieIndex = ancestorTrieIndex Then Return True

            End While

            Return False

        End Function

        ''' <summary>
        ''' Changes an entry's key and hash without touching its siblings, children or value: it is
        ''' taken off the old bucket chain and pushed onto the chain for the new hash.
        ''' parentTrieIndex must be the entry's actual parent, since both buckets are computed from
        ''' it.
        ''' </summary>
        Private Sub TranscodeCore(parentTrieIndex As Integer, newKey As TKey, entryIndex As Integer)

            Dim keyHashCode = _entries(entryIndex).HashCode
            Dim bucketIndex = GetBucketIndex(keyHashCode, parentTrieIndex, _entries.Length)

            Free(entryIndex, bucketIndex, False)

            keyHashCode = GetHashCode(newKey, _comparer)
            bucketIndex = GetBucketIndex(keyHashCode, parentTrieIndex, _entries.Length)

            _entries(entryIndex).HashCode = keyHashCode
            _entries(entryIndex).Key = newKey
            _entries(entryIndex).NextEntryIndex = _buckets(bucketIndex)
            _buckets(bucketIndex) = entryIndex

        End Sub

        ''' <summary>Updates the bucket index of specified entry</summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)> Private Sub UpdateEntry(entryIndex As Integer, length As Integer)

            ' Pushes the entry onto the head of its chain for the given length; callers reset the
            ' buckets first, so chains are rebuilt from scratch.
            Dim bucketIndex = GetBucketIndex(_entries(entryIndex).HashCode, _entries(entryIndex).ParentEntryIndex, length)
            _entries(entryIndex).NextEntryIndex = _buckets(bucketIndex)
            _buckets(bucketIndex) = entryIndex

        End Sub

#End Region

#Region "Protected Shared Functions"
        Protected Shared Function UpdateValues(Of TTrie As Trie(Of TKey, TValue))(trie As TTrie, fnCopyValue As Func(Of TValue, TValue)) As TTrie

            If fnCopyValue Is Nothing Then Return trie

            ' The local refers to the same array as trie._entries, so element writes change the
            ' trie passed in.
            Dim entries = trie._entries

            ' The root value is mapped too, then every descendant in pre-order, once each: the
            ' walk enters link targets, so it can reach an entry twice. A Nothing fnCopyValue
            ' leaves the trie unchanged.
            trie._root.Value = fnCopyValue(trie._root.Value)
            Dim visited As New HashSet(Of Integer)

            For Each trieIndex In trie.GetDescendants(-1, enumOrderMode.preOrder)

                If visited.Add(trieIndex) Then entries(trieIndex).Value = fnCopyValue(entries(trieIndex).Value)

            Next

            Return trie

        End Function

        ''' <summary>
        ''' Same as the other overload, passing each trie index to the mapping, -1 for the root.
        ''' </summary>
        Protected Shared Function UpdateValues(Of TTrie As Trie(Of TKey, TValue))(trie As TTrie, fnCopyValue As Func(Of Integer, TValue, TValue)) As TTrie

            If fnCopyValue Is Nothing Then Return trie

            Dim entries = trie._entries

            trie._root.Value = fnCopyValue(-1, trie._root.Value)
            Dim visited As New HashSet(Of Integer)

            For Each trieIndex In trie.GetDescendants(-1, enumOrderMode.preOrder)

                If visited.Add(trieIndex) Then entries(trieIndex).Value = fnCopyValue(trieIndex, entries(trieIndex).Value)

            Next

            Return trie

        End Function


#End Region

#Region "Private variables"
        ''' <summary>
        ''' Head entry index of each chain, -1 when empty; kept as long as _entries.
        ''' </summary>
        Protected _buckets As Integer()
        ''' <summary>
        ''' Nothing means default equality and each key's own GetHashCode.
        ''' </summary>
        Protected ReadOnly _comparer As IEqualityComparer(Of TKey)
        ''' <summary>
        ''' Live entries, links included; also the append position while the free list is empty.
        ''' </summary>
        Protected _count As Integer = 0
        ''' <summary>
        ''' Read once when the instance is initialized.
        ''' </summary>
        Protected ReadOnly _createEntrySupported As Boolean = CreateEntrySupported
        ''' <summary>
        ''' Value given to each entry created by IndexOfCore or CreateEntryCore.
        ''' </summary>
        Protected ReadOnly _defaultValue As TValue
        Protected _entries As Entry()
        ''' <summary>
        ''' Number of link entries; zero lets IndexOfCore and RemoveAt skip link handling.
        ''' </summary>
        Protected _linkToCount As Integer = 0
        ''' <summary>
        ''' Upper bound of the arrays set by a capacity constructor, 0 when none was given; Clear
        ''' uses it.
        ''' </summary>
        Protected ReadOnly _minBucketsIndex As Integer = 0
        ''' <summary>
        ''' Head of the free list threaded through NextEntryIndex, -1 when empty.
        ''' </summary>
        Protected _nextFreeEntryIndex As Integer = -1
        ''' <summary>
        ''' The root with index -1: its FirstChildEntryIndex and Register hold the top level's first
        ''' and last child, and its Value is read for index -1.
        ''' </summary>
        Protected _root As Entry = New Entry With {.FirstChildEntryIndex = -1, .NextSiblingEntryIndex = -1, .PreviousSiblingEntryIndex = -1}

#End Region

    End Class

End Namespace
