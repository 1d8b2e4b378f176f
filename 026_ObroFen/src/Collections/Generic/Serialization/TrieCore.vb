Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Threading
Imports ObroFen.Common
Imports ObroFen.Common.Enums
Imports ObroFen.Common.Generic
Imports ObroFen.Collections.Generic


Namespace Collections.Generic.Serialization

  ''' <summary>
  ''' Stores a trie as parallel arrays indexed by entry number. _entries holds the structure of each
  ''' entry: its bucket chain, parent, first child, siblings and flags. _keys and _values hold the
  ''' payload. A child is found by hashing the pair (key, parent) into _buckets, so one chain walk
  ''' replaces a scan of the siblings. Index -1 stands for the virtual root, whose data is in _root
  ''' and _rootValue. Freed slots form a list threaded through NextEntryIndex. An entry can also
  ''' link to another entry, borrowing its children and, with full scope, its value.
  ''' </summary>
  <Serializable()>
  Public MustInherit Class TrieCore(Of TKey, TComparerFactory As {ComparerFactory(Of TKey), New}, TValue)
    Implements ISerializable

    ''' <summary>
    ''' Leaves all arrays Nothing. The first insert allocates them through Resize, and because
    ''' _minBucketsIndex stays 0, Clear drops them again.
    ''' </summary>
    Protected Sub New()
    End Sub

    ''' <summary>
    ''' Preallocates NearestBucketSize(capacity) slots. _minBucketsIndex keeps the last index so
    ''' that Clear and Copy can restore the same size.
    ''' </summary>
    Protected Sub New(ByVal capacity As Integer)
      _minBucketsIndex = CommonFunctions.NearestBucketSize(capacity) - 1
      _buckets = New Integer(_minBucketsIndex) {}
      ' Filling every byte with &HFF makes each Integer -1, which is the empty-bucket marker.
      CommonFunctions.MemSet(_buckets, &HFF)
      _entries = New Entry(_minBucketsIndex) {}
      _keys = New TKey(_minBucketsIndex) {}
      _values = New TValue(_minBucketsIndex) {}
    End Sub

    ''' <summary>
    ''' A Nothing capacity leaves storage to be created lazily on the first insert. defaultValue
    ''' becomes the starting value of every entry created later.
    ''' </summary>
    Protected Sub New(ByVal defaultValue As TValue,
                      ByVal capacity As Integer?)
      If capacity.HasValue Then
        _minBucketsIndex = CommonFunctions.NearestBucketSize(capacity.Value) - 1
        _buckets = New Integer(_minBucketsIndex) {}
        CommonFunctions.MemSet(_buckets, &HFF)
        _entries = New Entry(_minBucketsIndex) {}
        _keys = New TKey(_minBucketsIndex) {}
        _values = New TValue(_minBucketsIndex) {}
      End If
      _defaultValue = defaultValue
    End Sub

    ''' <summary>
    ''' Serialization constructor: rebuilds the trie from the byte array that GetObjectData stored
    ''' under "data".
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo,
                      ByVal context As StreamingContext)
      Me.StreamIn(CType(info.GetValue("data", GetType(Byte())), Byte()))
    End Sub

#Region "protected Structures"

    ''' <summary>
    ''' Used while reading so that one length-prefixed BinaryFormatter segment can be consumed
    ''' without running into the next field. While MaxLength is set, Length reports it and reads
    ''' stop there.
    ''' </summary>
    Protected Class MemoryStream
      Inherits System.IO.MemoryStream
      Public Sub New(ByVal buffer() As Byte)
        MyBase.New(buffer)
      End Sub
      Public MaxLength As Long?

      Public Overrides ReadOnly Property Length As Long
        Get
          Dim _Length As Long? = MaxLength
          If _Length.HasValue() Then
            Return _Length.Value
          End If
          Return MyBase.Length
        End Get
      End Property

      ''' <summary>
      ''' Example: MaxLength 100, Position 96 and count 10 read at most 4 bytes. At or past the cap
      ''' the method returns 0, the usual end-of-stream signal.
      ''' </summary>
      Public Overrides Function Read(ByVal buffer() As Byte,
      ByVal offset As Integer,
      ByVal count As Integer) As Integer
        If MaxLength.HasValue() Then
          Dim _length As Long = MaxLength.Value - Me.Position
          If _length > 0 Then
            If count > _length Then count = CInt(_length)
            Return MyBase.Read(buffer, offset, count)
          End If
          Return 0
        End If
        Return MyBase.Read(buffer, offset, count)
      End Function

      ''' <summary>
      ''' Returns -1 once Position reaches the cap, just as at the real end of the stream.
      ''' </summary>
      Public Overrides Function ReadByte() As Integer
        If MaxLength.HasValue() Then
          If MaxLength.Value > Me.Position() Then
            Return MyBase.ReadByte
          Else
            Return -1
          End If
        Else
          Return MyBase.ReadByte
        End If
      End Function

    End Class

    ''' <summary>
    ''' Holds only Integer fields, so whole arrays of entries can be copied and streamed as raw
    ''' memory. Each entry sits on two lists at once: its bucket chain through NextEntryIndex, and
    ''' its parent's ordered child list through the sibling fields.
    ''' </summary>
    Protected Structure Entry

      ''' <summary>
      ''' Builds a freed slot: only the free-list link is set, while parent and first child stay 0,
      ''' the pattern the Check methods treat as unused.
      ''' </summary>
      Public Sub New(ByVal nextEntryIndex As Integer)
        Me.NextEntryIndex = nextEntryIndex
      End Sub

      ''' <summary>
      ''' Builds a new entry and appends it as the last child of parentEntryIndex, or of _root when
      ''' that is -1. The old last child becomes its previous sibling. nextEntryIndex is the current
      ''' bucket head, so the entry becomes the new head once the caller stores its index in
      ''' _buckets.
      ''' </summary>
      Public Sub New(ByVal trie As TrieCore(Of TKey, TComparerFactory, TValue),
                    ByVal parentEntryIndex As Integer,
                    ByVal entryIndex As Integer,
                    ByVal hashCode As Integer,
                    ByVal nextEntryIndex As Integer)
        Me.HashCode = hashCode
        Me.NextEntryIndex = nextEntryIndex
        Me.ParentEntryIndex = parentEntryIndex
        Me.FirstChildEntryIndex = -1
        Me.NextSiblingEntryIndex = -1
        If parentEntryIndex = -1 Then
          If trie._root.FirstChildEntryIndex = -1 Then
            trie._root.FirstChildEntryIndex = entryIndex
            Me.PreviousSiblingEntryIndex = -1
          Else
            Me.PreviousSiblingEntryIndex = trie._root.Register And ciLastChildEntryIndexMask
          End If
          ' Children inherit the comparer bypass from the parent's two inheritance bits.
          ' ChildrenOnly gives the child just ciIgnoreComparerFlag, so grandchildren compare
          ' normally. Descendants, or both bits, gives all three bits, so the setting keeps
          ' propagating. With neither bit set, Register stays 0.
          Select Case trie._root.Register And ciIgnoreComparerInheritanceMask
            Case ciIgnoreComparerInheritanceChildrenOnly
              Me.Register = ciIgnoreComparerFlag
            Case ciIgnoreComparerInheritanceDescendants, ciIgnoreComparerInheritanceMask
              Me.Register = ciIgnoreComparerMask
          End Select
          ' And binds tighter than Or, so the parent keeps its three flag bits and its low bits
          ' now name the new last child. Example: register &H20000004 and new entry 9 give
          ' &H20000009.
          trie._root.Register = trie._root.Register And ciIgnoreComparerMask Or entryIndex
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
            Case ciIgnoreComparerInheritanceDescendants, ciIgnoreComparerInheritanceMask
              Me.Register = ciIgnoreComparerMask
          End Select
          trie._entries(parentEntryIndex).Register = trie._entries(parentEntryIndex).Register And ciIgnoreComparerMask Or entryIndex
        End If
        ' Completes the doubly linked sibling list by pointing the old last child forward to the
        ' new entry.
        If Me.PreviousSiblingEntryIndex <> -1 Then
          trie._entries(Me.PreviousSiblingEntryIndex).NextSiblingEntryIndex = entryIndex
        End If
      End Sub

      ''' <summary>
      ''' Used by Move to rebuild an entry under a new parent, because ParentEntryIndex can only be
      ''' set in a constructor.
      ''' </summary>
      Private Sub New(ByVal hashCode As Integer,
                    ByVal nextEntryIndex As Integer,
                    ByVal parentEntryIndex As Integer,
                    ByVal firstChildEntryIndex As Integer,
                    ByVal register As Integer)
        Me.HashCode = hashCode
        Me.NextEntryIndex = nextEntryIndex
        Me.ParentEntryIndex = parentEntryIndex
        Me.FirstChildEntryIndex = firstChildEntryIndex
        Me.Register = register
      End Sub

      ''' <summary>
      ''' Relocates an entry, together with its subtree, under parentEntryIndex right after
      ''' newPreviousSiblingEntryIndex, where -1 means first. Callers first check that keys stay
      ''' unique and that no cycle arises. Children keep pointing at the entry's unchanged index.
      ''' </summary>
      Public Shared Sub Move(ByVal trie As TrieCore(Of TKey, TComparerFactory, TValue),
      ByVal entryIndex As Integer,
      ByVal parentEntryIndex As Integer,
      ByVal newPreviousSiblingEntryIndex As Integer)
        Dim entries() As Entry = trie._entries
        Dim movedEntry As Entry = entries(entryIndex)
        ' Placing the entry after itself keeps its current position.
        If newPreviousSiblingEntryIndex = entryIndex Then newPreviousSiblingEntryIndex = movedEntry.PreviousSiblingEntryIndex
        ' The bucket depends only on hash code and parent. Staying under the same parent therefore
        ' only requires detaching the sibling links, and the entry remains in its bucket chain.
        If parentEntryIndex = movedEntry.ParentEntryIndex Then
          trie.FreeRelationships(entryIndex)
        Else
          ' The destination bucket is computed with the new parent before Free removes the entry
          ' from its old bucket chain and sibling list.
          Dim bucketIndex As Integer = GetBucketIndex(movedEntry.HashCode,
                                                    parentEntryIndex,
                                                    entries.Length)
          trie.Free(entryIndex,
                  GetBucketIndex(movedEntry.HashCode,
                              movedEntry.ParentEntryIndex,
                              entries.Length),
              True)
          ' Rebuilt because ParentEntryIndex is read-only. The entry keeps its children and
          ' Register flags and becomes the head of the destination bucket chain. Its sibling
          ' fields are filled in below.
          movedEntry = New Entry(movedEntry.HashCode,
                                  trie._buckets(bucketIndex),
                                  parentEntryIndex,
                                  movedEntry.FirstChildEntryIndex,
                                  movedEntry.Register)
          trie._buckets(bucketIndex) = entryIndex
        End If
        ' The new neighbours are read after the entry is unlinked.
        Dim firstSiblingEntryIndex As Integer
        If parentEntryIndex = -1 Then
          firstSiblingEntryIndex = trie._root.FirstChildEntryIndex
        Else
          firstSiblingEntryIndex = entries(parentEntryIndex).FirstChildEntryIndex
        End If
        Dim nextSiblingEntryIndex As Integer
        If newPreviousSiblingEntryIndex = -1 Then
          nextSiblingEntryIndex = firstSiblingEntryIndex
        Else
          nextSiblingEntryIndex = entries(newPreviousSiblingEntryIndex).NextSiblingEntryIndex
        End If
        ' Splices the entry between its new predecessor and that predecessor's old successor.
        ' Example: with children A, B, C, moving B after C first unlinks B to leave A, C. C's next
        ' sibling is -1, so B becomes C's successor and the last child.
        movedEntry.PreviousSiblingEntryIndex = newPreviousSiblingEntryIndex
        movedEntry.NextSiblingEntryIndex = nextSiblingEntryIndex
        entries(entryIndex) = movedEntry
        If newPreviousSiblingEntryIndex > -1 Then
          entries(newPreviousSiblingEntryIndex).NextSiblingEntryIndex = entryIndex
        End If
        If nextSiblingEntryIndex > -1 Then
          entries(nextSiblingEntryIndex).PreviousSiblingEntryIndex = entryIndex
        End If
        ' A -1 neighbour means the entry is now first or last. The parent's FirstChildEntryIndex
        ' or the last-child bits of its Register are updated accordingly, with _root standing in
        ' for parent -1.
        If parentEntryIndex = -1 Then
          If newPreviousSiblingEntryIndex = -1 Then
            trie._root.FirstChildEntryIndex = entryIndex
          End If
          If nextSiblingEntryIndex = -1 Then
            trie._root.Register = trie._root.Register And ciIgnoreComparerMask Or entryIndex
          End If
        Else
          If newPreviousSiblingEntryIndex = -1 Then
            entries(parentEntryIndex).FirstChildEntryIndex = entryIndex
          End If
          If nextSiblingEntryIndex = -1 Then
            entries(parentEntryIndex).Register = entries(parentEntryIndex).Register And ciIgnoreComparerMask Or entryIndex
          End If
        End If
      End Sub

      Public Overrides Function ToString() As String
        Return $"Parent: {Me.ParentEntryIndex}, HashCode: {Me.HashCode}, Next: {Me.NextEntryIndex}"
      End Function

      Public Shared ReadOnly Empty As Entry

      ''' <summary>
      ''' Hash of the key as produced by GetHashCode. Together with ParentEntryIndex it selects the
      ''' bucket.
      ''' </summary>
      Public HashCode As Integer
      ''' <summary>
      ''' Next entry in the same bucket chain or, for a freed slot, the next slot on the free list.
      ''' -1 ends either list.
      ''' </summary>
      Public NextEntryIndex As Integer
      ''' <summary>
      ''' Parent index, -1 for top-level entries. Changing it requires rebuilding the Entry, as Move
      ''' does.
      ''' </summary>
      Public ReadOnly ParentEntryIndex As Integer
      ''' <summary>
      ''' -1 means no children, and 0 or more is the first child's index. Any value below -1 is an
      ''' encoded link to another entry, as written by LinkTo.
      ''' </summary>
      Public FirstChildEntryIndex As Integer
      Public PreviousSiblingEntryIndex As Integer
      Public NextSiblingEntryIndex As Integer
      ''' <summary>
      ''' The top three bits hold the ignore-comparer flag and its two inheritance bits. The low 29
      ''' bits hold the index of the last child, which is meaningful only while FirstChildEntryIndex
      ''' is 0 or more.
      ''' </summary>
      Public Register As Integer

    End Structure

#End Region

#Region "protected Fields"

    ''' <summary>
    ''' implicitly initialized to 0
    ''' </summary>
    Protected _count As Integer = 0
    ''' <summary>
    ''' implicitly initialized to Nothing
    ''' </summary>
    Protected _defaultValue As TValue
    ''' <summary>
    ''' implicitly initialized to 0
    ''' </summary>
    Protected _freeEntries As Integer = 0
    ''' <summary>
    ''' implicitly initialized to 0
    ''' </summary>
    Protected _linkToCount As Integer = 0
    ''' <summary>
    ''' implicitly initialized to 0
    ''' </summary>
    Protected _minBucketsIndex As Integer = 0
    ''' <summary>
    ''' implicitly initialized to -1
    ''' </summary>
    Protected _nextFreeEntryIndex As Integer = -1
    ''' <summary>
    ''' implicitly initialized to Nothing
    ''' </summary>
    Protected _rootValue As TValue

#End Region

#Region "private Fields"

    ''' <summary>
    ''' non-readonly for CopyTo(Of ...)
    ''' </summary>
    Protected _buckets() As Integer
    ''' <summary>
    ''' Virtual parent of all top-level entries. Its FirstChildEntryIndex and the low bits of its
    ''' Register track the first and last top-level entry, and its flag bits are what top-level
    ''' entries inherit.
    ''' </summary>
    Protected _root As Entry = New Entry() With {.FirstChildEntryIndex = -1,
                                                .NextSiblingEntryIndex = -1,
                                                .PreviousSiblingEntryIndex = -1}
    ''' <summary>
    ''' Read once at construction. IndexOfCore checks it to decide whether a missing key goes
    ''' through the overridable CreateEntryCore or through the inline copy of the same steps. The
    ''' base property returns this field, so without an override it stays False.
    ''' </summary>
    Protected ReadOnly _createEntrySupported As Boolean = CreateEntrySupported
    ''' <summary>
    ''' non-readonly for AdjustContents() and CopyTo(Of ...)
    ''' </summary>
    Protected _entries() As Entry
    ''' <summary>
    ''' non-readonly for AdjustContents() and CopyTo(Of ...)
    ''' </summary>
    Protected _keys() As TKey
    ''' <summary>
    ''' non-readonly for AdjustContents() and CopyTo(Of ...)
    ''' </summary>
    Protected _values() As TValue

#End Region

#Region "protected Constants, Fields, Properties"

    ''' <summary>
    ''' An encoded link whose top two bits are both set has full scope, and value reads are
    ''' redirected to the target. LinkTo stores (Not target) - 1, so target 5 becomes -7, which has
    ''' both bits set. Xor ciScopeFlag clears bit 30 and marks a link that only borrows children.
    ''' </summary>
    Protected Const ciFullScope As Integer = &HC0000000
    Protected Const ciScopeFlag As Integer = &H40000000

    ''' <summary>
    ''' Clears bit 30 while decoding, so both scopes decode to the same target. Example: -7 Xor
    ''' ciScopeFlag is &amp;HBFFFFFF9; Not gives &amp;H40000006, minus 1 gives &amp;H40000005, and
    ''' the mask leaves 5.
    ''' </summary>
    Protected Const ciLinkedToMask As Integer = &HBFFFFFFF

    ''' <summary>
    ''' When an entry's Register has ciIgnoreComparerFlag set, keys compared against that entry use
    ''' Object.Equals instead of the shared comparer. The two inheritance bits decide what new
    ''' children receive. ciIgnoreComparerMask covers all three bits, so Register updates can keep
    ''' them while replacing the last-child index.
    ''' </summary>
    Protected Const ciIgnoreComparerFlag As Integer = &H80000000
    Protected Const ciIgnoreComparerInheritanceChildrenOnly As Integer = &H20000000
    Protected Const ciIgnoreComparerInheritanceDescendants As Integer = &H40000000
    Protected Const ciIgnoreComparerInheritanceMask As Integer = &H60000000
    Protected Const ciIgnoreComparerMask As Integer = &HE0000000

    Protected Const ciLastChildEntryIndexMask As Integer = &H1FFFFFFF

    ''' <summary>
    ''' Multiplies the unsigned hash in GetBucketIndex and GetPreHashCode. It is below 2^30, so its
    ''' product with a 32-bit unsigned value plus a 32-bit unsigned parent still fits in a Long.
    ''' </summary>
    Protected Const clPreHashCodeMultiplier As Long = 718678369

    ''' <summary>
    ''' Hash code given to Nothing keys, so a null key can be stored and found without calling the
    ''' comparer.
    ''' </summary>
    Protected Const _nullHashCode As Integer = 371857150

    ''' <summary>
    ''' Shared formatter carrying a TrieTypeBinder. Serialize and Deserialize use it only when
    ''' Monitor.TryEnter gets it at once; otherwise they build their own, so concurrent callers
    ''' never wait for it.
    ''' </summary>
    Protected Shared ReadOnly _bf As New BinaryFormatter() With {.Binder = New TrieTypeBinder(Of TKey, TValue)()}
    ''' <summary>
    ''' Built once per closed generic type from TComparerFactory and used for every hash and key
    ''' comparison. When it is Nothing, GetHashCode and Equals fall back to the key's own methods.
    ''' </summary>
    Protected Shared ReadOnly _comparer As IEqualityComparer(Of TKey) = (New TComparerFactory()).CreateComparer()
    Protected Shared ReadOnly _sizeOfByte As Integer = Marshal.SizeOf(Of Byte)()
    ''' <summary>
    ''' Byte size of one Entry. It turns entry counts into byte counts for the raw memcpy copies in
    ''' Capacity, Resize, CopyTo and the stream format.
    ''' </summary>
    Protected Shared ReadOnly _sizeOfEntry As Integer = Marshal.SizeOf(New Entry())
    Protected Shared ReadOnly _sizeOfInteger As Integer = Marshal.SizeOf(Of Integer)()

#End Region

#Region "private Abstract Methods"

    ''' <summary>
    ''' Supplies an empty instance of the concrete type for Copy. capacity is Nothing when no
    ''' minimum size was set.
    ''' </summary>
    Protected MustOverride Function CreateInstance(ByVal defaultValue As TValue,
                                                 ByVal capacity As Integer?) As TrieCore(Of TKey, TComparerFactory, TValue)

#End Region

#Region "protected Properties"

    ''' <summary>
    ''' Reading gives the slot count, or 0 before any storage exists. Setting allocates
    ''' NearestBucketSize(value) slots when storage is empty and otherwise only grows. Growing
    ''' reallocates the arrays, copies entries as raw memory and copies keys and values. Buckets are
    ''' rebuilt because bucket indices depend on the array length. Smaller values are ignored.
    ''' </summary>
    Protected Property Capacity As Integer
      Get
        If _entries Is Nothing Then Return 0
        Return _entries.Length
      End Get
      Set(ByVal value As Integer)
        If _entries Is Nothing Then
          value = CommonFunctions.NearestBucketSize(value) - 1

          _buckets = New Integer(value) {}
          CommonFunctions.MemSet(_buckets, &HFF)
          _entries = New Entry(value) {}
          _keys = New TKey(value) {}
          _values = New TValue(value) {}
        Else
          If _entries.Length < value Then
            value = CommonFunctions.NearestBucketSize(value)

            _buckets = New Integer(value - 1) {}
            CommonFunctions.MemSet(_buckets, &HFF)
            Dim tempEntries(value - 1) As Entry
            CommonFunctions.memcpy(tempEntries, _entries, _entries.Length * _sizeOfEntry)
            _entries = tempEntries
            Dim tempKeys(value - 1) As TKey
            Array.Copy(_keys, tempKeys, _keys.Length)
            _keys = tempKeys
            Dim tempValues(value - 1) As TValue
            Array.Copy(_values, tempValues, _values.Length)
            _values = tempValues

            ' Used slots form the prefix 0 to _count + _freeEntries - 1, because a new slot is
            ' appended only while the free list is empty. Freed slots are skipped, since rehashing
            ' one would overwrite its free-list link.
            If _count Then
              For index As Integer = 0 To _count + _freeEntries - 1
                If CheckTrieIndex(index) Then UpdateEntry(index, value)
              Next
            End If
          End If
        End If
      End Set
    End Property

    ''' <summary>
    ''' Looks the key up among top-level entries without creating it. An absent key returns Nothing,
    ''' the type's default. A full-scope link redirects the read to the target's value.
    ''' </summary>
    Protected Property Value(ByVal key As TKey) As TValue
      Get
        Dim index As Integer = TryIndexOfCore(-1,
                                            key)
        If index <> -1 Then
          Return _values(GetTrieIndexFullScope(index))
        End If
      End Get
      Set(ByVal value As TValue)
        ' IndexOfCore adds the key under the root when it is missing. The write then goes to the
        ' link target's slot if the entry holds a full-scope link.
        Dim i As Integer = GetTrieIndexFullScope(IndexOfCore(-1,
                                                           key))
        _values(i) = value
      End Set
    End Property

    ''' <summary>
    ''' The getter does not follow a link on parentTrieIndex. The setter's IndexOfCore does follow
    ''' it whenever any link exists in the trie.
    ''' </summary>
    Protected Property Value(ByVal parentTrieIndex As Integer,
    ByVal key As TKey) As TValue
      Get
        Dim index As Integer = TryIndexOfCore(parentTrieIndex,
                                            key)
        If index <> -1 Then
          Return _values(GetTrieIndexFullScope(index))
        End If
      End Get
      Set(ByVal value As TValue)
        Dim i As Integer = GetTrieIndexFullScope(IndexOfCore(parentTrieIndex,
                                                           key))
        _values(i) = value
      End Set
    End Property

    ''' <summary>
    ''' The getter walks the path with TryIndexOf from the root and creates nothing. An empty or
    ''' Nothing keys array yields -1, so the getter returns Nothing rather than _rootValue.
    ''' </summary>
    Protected Property Value(ByVal keys() As TKey) As TValue
      Get
        Dim index As Integer = TryIndexOf(-1,
                                        keys)
        If index <> -1 Then
          Return _values(GetTrieIndexFullScope(index))
        End If
      End Get
      Set(ByVal value As TValue)
        Dim index As Integer = -1
        ' IndexOf creates every missing key along the path. It returns -1 only for an empty path,
        ' which the setter treats as the root value.
        Dim trieIndex As Integer = IndexOf(index,
                                        keys)
        If trieIndex <> -1 Then
          _values(GetTrieIndexFullScope(trieIndex)) = value
          Return
        End If
        _rootValue = value
      End Set
    End Property

    Protected Property Value(ByVal parentTrieIndex As Integer,
    ByVal keys() As TKey) As TValue
      Get
        Dim index As Integer = TryIndexOf(parentTrieIndex,
                                        keys)
        If index <> -1 Then
          Return _values(GetTrieIndexFullScope(index))
        End If
      End Get
      Set(ByVal value As TValue)
        ' With an empty path, IndexOf returns the checked parent itself, so the value lands on
        ' that entry. It lands on _rootValue when the parent is invalid.
        Dim trieIndex As Integer = IndexOf(parentTrieIndex,
                                        keys)
        If trieIndex <> -1 Then
          _values(GetTrieIndexFullScope(trieIndex)) = value
          Return
        End If
        _rootValue = value
      End Set
    End Property

    ''' <summary>
    ''' Index -1 addresses _rootValue. CheckTrieIndexFullScope takes trieIndex ByRef and replaces it
    ''' with the target of a full-scope link, so both accessors then use the target's slot. Invalid
    ''' indices read Nothing and ignore writes.
    ''' </summary>
    Protected Property Value(ByVal trieIndex As Integer) As TValue
      Get
        If trieIndex = -1 Then Return _rootValue
        If CheckTrieIndexFullScope(trieIndex) Then
          Return _values(trieIndex)
        End If
      End Get
      Set(ByVal value As TValue)
        If trieIndex = -1 Then
          _rootValue = value
          Return
        End If
        If CheckTrieIndexFullScope(trieIndex) Then
          _values(trieIndex) = value
        End If
      End Set
    End Property

    ''' <summary>
    ''' [ciFullScope]-metacharacter must not be set.
    ''' </summary>
    ''' <param name="parentTrieIndex"></param>
    Default Protected ReadOnly Property Cardinality(ByVal parentTrieIndex As Integer) As enumCardinality
      Get
        ' CheckParentTrieIndex rewrites a linked parent to its target, so a linked entry reports
        ' the target's children. Checking only the first child and that child's next sibling is
        ' enough to tell zero, one or several.
        Dim firstChildEntryIndex As Integer
        If parentTrieIndex < 0 Then
          firstChildEntryIndex = _root.FirstChildEntryIndex
        ElseIf Me.CheckParentTrieIndex(parentTrieIndex) Then
          firstChildEntryIndex = _entries(parentTrieIndex).FirstChildEntryIndex
        Else
          firstChildEntryIndex = -1
        End If
        If firstChildEntryIndex = -1 Then Return enumCardinality.zero
        If _entries(firstChildEntryIndex).NextSiblingEntryIndex = -1 Then Return enumCardinality.one

        Return enumCardinality.multi
      End Get
    End Property

    Protected Overridable ReadOnly Property CreateEntrySupported As Boolean
      Get
        Return _createEntrySupported
      End Get
    End Property

#End Region

#Region "protected interface System.Runtime.Serialization.ISerializable"

    ''' <summary>
    ''' Stores the whole trie, metadata and values, as one byte array under "data". The
    ''' serialization constructor reads it back.
    ''' </summary>
    Protected Overridable Sub GetObjectData(ByVal info As SerializationInfo,
                                            ByVal context As StreamingContext) Implements ISerializable.GetObjectData

      info.AddValue("data",
                    Me.StreamOut(enumContentType.unrestricted),
                    GetType(Byte()))
    End Sub

#End Region

#Region "protected interface System.Collections.Generic.ICollection"

    ''' <summary>
    ''' Returns to the state right after construction. With a preset minimum size the arrays are
    ''' reallocated at that size with every bucket -1. Otherwise they are dropped and the next
    ''' insert creates three slots through Resize. Counters, the free list and the root links are
    ''' reset.
    ''' </summary>
    Protected Overridable Sub Clear()
      If _minBucketsIndex Then
        _buckets = New Integer(_minBucketsIndex) {}
        CommonFunctions.MemSet(_buckets, &HFF)
        _entries = New Entry(_minBucketsIndex) {}
        _keys = New TKey(_minBucketsIndex) {}
        _values = New TValue(_minBucketsIndex) {}
      Else
        _entries = Nothing
        _buckets = Nothing
        _keys = Nothing
        _values = Nothing
      End If

      _count = 0
      _linkToCount = 0
      _nextFreeEntryIndex = -1
      _freeEntries = 0
      _root = New Entry With {.FirstChildEntryIndex = -1,
                              .NextSiblingEntryIndex = -1,
                              .PreviousSiblingEntryIndex = -1}
      _rootValue = Nothing
    End Sub

#End Region

#Region "protected Methods"

    ''' <summary>
    ''' After a partial stream-in, brings _values in line with _keys. Values are dropped when there
    ''' are no keys and created when missing. Otherwise the array is reallocated to the keys length,
    ''' keeping the overlapping prefix.
    ''' </summary>
    Protected Overridable Sub AdjustContents()
      If _keys Is Nothing Then
        _values = Nothing
        Return
      End If
      If _values Is Nothing Then
        _values = New TValue(_keys.Length) {}
        Return
      End If
      Dim keysLength As Integer = _keys.Length
      Dim valuesLength As Integer = _values.Length

      If keysLength <> valuesLength Then
        Dim oldValues() As TValue = _values

        _values = New TValue(keysLength - 1) {}
        Array.Copy(oldValues,
                   _values,
                   Math.Min(keysLength, valuesLength))
      End If
    End Sub

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Function CheckParentTrieIndex(ByRef parentTrieIndex As Integer) As Boolean
      If _count <> 0 AndAlso parentTrieIndex >= 0 AndAlso parentTrieIndex < _entries.Length Then
        If _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then
          parentTrieIndex = Me.GetLinkedToParentTrieIndex(parentTrieIndex)
        End If
        ' A slot whose parent and first child are both 0 is treated as unused. RemoveAt leaves
        ' exactly this pattern, and never-used slots are all zeros.
        Return _entries(parentTrieIndex).ParentEntryIndex <> 0 OrElse _entries(parentTrieIndex).FirstChildEntryIndex <> 0
      End If
      Return False
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Function CheckTrieIndex(ByVal trieIndex As Integer) As Boolean
      ' Same validity test without following links, so a linked entry itself counts as valid.
      Return _count <> 0 AndAlso
             trieIndex >= 0 AndAlso
             trieIndex < _entries.Length AndAlso
             (_entries(trieIndex).ParentEntryIndex <> 0 OrElse _entries(trieIndex).FirstChildEntryIndex <> 0)
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Function CheckTrieIndexFullScope(ByRef trieIndex As Integer) As Boolean
      If _count <> 0 AndAlso trieIndex >= 0 AndAlso trieIndex < _entries.Length Then
        Dim firstChildEntryIndex As Integer = _entries(trieIndex).FirstChildEntryIndex

        If firstChildEntryIndex < -1 AndAlso (firstChildEntryIndex And ciFullScope) = ciFullScope Then
          trieIndex = Me.GetLinkedToParentTrieIndex(trieIndex)
        End If
        Return _entries(trieIndex).ParentEntryIndex <> 0 OrElse _entries(trieIndex).FirstChildEntryIndex <> 0
      End If
      Return False
    End Function

    ''' <summary>
    ''' A negative index clears everything. Otherwise children are removed one at a time from the
    ''' head of the link-resolved parent's list. Each RemoveAt takes a child's whole subtree and
    ''' advances the first child, so the loop ends at -1.
    ''' </summary>
    Protected Overridable Sub Clear(ByVal parentTrieIndex As Integer)
      If parentTrieIndex < 0 Then
        Me.Clear()
      ElseIf Me.CheckParentTrieIndex(parentTrieIndex) Then
        Dim firstChildEntryIndex As Integer
        Do
          firstChildEntryIndex = _entries(parentTrieIndex).FirstChildEntryIndex
          If firstChildEntryIndex = -1 Then Exit Do
          Me.RemoveAt(firstChildEntryIndex)
        Loop
      End If
    End Sub

    Protected Function ContainsKey(ByVal key As TKey) As Boolean
      Return Me.TryIndexOfCore(-1,
                             key) <> -1
    End Function

    Protected Function ContainsKey(ByVal parentTrieIndex As Integer,
    ByVal key As TKey) As Boolean
      Return Me.TryIndexOfCore(parentTrieIndex,
                             key) <> -1
    End Function

    ''' <summary>
    ''' Path checks use TryIndexOf, which neither creates keys nor follows links between steps.
    ''' </summary>
    Protected Function ContainsPath(ByVal ParamArray keys() As TKey) As Boolean
      Return Me.TryIndexOf(-1,
                         keys) <> -1
    End Function

    Protected Function ContainsPath(ByVal parentTrieIndex As Integer,
    ByVal ParamArray keys() As TKey) As Boolean
      Return Me.TryIndexOf(parentTrieIndex,
                         keys) <> -1
    End Function

    ''' <summary>
    ''' The copy gets the same default value and, when a minimum size was set, the same preallocated
    ''' size. CopyTo then replaces its arrays and counters with copies of this trie's.
    ''' </summary>
    Protected Function Copy() As TrieCore(Of TKey, TComparerFactory, TValue)
      Dim capacity As Integer?

      If _minBucketsIndex Then
        capacity = _minBucketsIndex + 1
      End If
      Return Me.CopyTo(Me.CreateInstance(_defaultValue,
                                       capacity))
    End Function

    ''' <summary>
    ''' Copies the trie, then passes every value through fnCopyValue, the root value included. This
    ''' lets callers clone reference-type values that CopyTo would otherwise share.
    ''' </summary>
    Protected Function Copy(ByVal fnCopyValue As Func(Of TValue, TValue)) As TrieCore(Of TKey, TComparerFactory, TValue)
      Return UpdateValues(Me.Copy(),
                          fnCopyValue)
    End Function

    Protected Function Copy(ByVal fnCopyValue As Func(Of Integer, TValue, TValue)) As TrieCore(Of TKey, TComparerFactory, TValue)
      Return UpdateValues(Me.Copy(),
                          fnCopyValue)
    End Function

    ''' <summary>
    ''' Array lengths are taken from _buckets, whose length always equals that of _entries. Entries
    ''' contain only integers and are copied byte for byte. Array.Copy shares reference-type keys
    ''' and values between the two tries. The target keeps the _minBucketsIndex that CreateInstance
    ''' gave it.
    ''' </summary>
    Protected Function CopyTo(Of TTrie As TrieCore(Of TKey, TComparerFactory, TValue))(ByVal trie As TTrie) As TTrie
      If _entries IsNot Nothing Then
        Dim entriesLength As Integer = _buckets.Length
        trie._buckets = New Integer(entriesLength - 1) {}
        Array.Copy(_buckets,
                 trie._buckets,
                 entriesLength)
        trie._entries = New Entry(entriesLength - 1) {}
        CommonFunctions.memcpy(trie._entries, _entries, _entries.Length * _sizeOfEntry)
        trie._keys = New TKey(entriesLength - 1) {}
        Array.Copy(_keys,
                 trie._keys,
                 entriesLength)
        trie._values = New TValue(entriesLength - 1) {}
        Array.Copy(_values,
                 trie._values,
                 entriesLength)
      End If
      trie._count = _count
      trie._linkToCount = _linkToCount
      trie._nextFreeEntryIndex = _nextFreeEntryIndex
      trie._freeEntries = _freeEntries
      trie._root = _root
      trie._rootValue = _rootValue
      Return trie
    End Function

    Protected ReadOnly Property Count As Integer
      Get
        Return _count
      End Get
    End Property

    ''' <summary>
    ''' Counts the direct children by walking the sibling list, one step per child. A linked parent
    ''' counts its target's children.
    ''' </summary>
    Protected ReadOnly Property Count(ByVal parentTrieIndex As Integer) As Integer
      Get
        Dim ret As Integer
        Dim index As Integer
        If parentTrieIndex < 0 Then
          index = _root.FirstChildEntryIndex
        ElseIf Me.CheckParentTrieIndex(parentTrieIndex) Then
          index = _entries(parentTrieIndex).FirstChildEntryIndex
        Else
          index = -1
        End If
        Do While index >= 0
          ret += 1
          index = _entries(index).NextSiblingEntryIndex
        Loop
        Return ret
      End Get
    End Property

    ''' <summary>
    ''' Allocates storage on first use, then creates a child of parentTrieIndex without looking for
    ''' an existing entry with that key. Callers must check for the key first; the method returns
    ''' the new index.
    ''' </summary>
    Protected Function CreateEntry(ByVal parentTrieIndex As Integer,
    ByVal key As TKey) As Integer
      Dim length As Integer = If(_entries Is Nothing, Me.Resize(), _entries.Length)
      Dim hashCode As Integer = GetHashCode(key,
                                            _comparer)

      Return Me.CreateEntryCore(parentTrieIndex,
                                key,
                                hashCode,
                                length,
                                GetBucketIndex(hashCode,
                                               parentTrieIndex,
                                               length))
    End Function

    ''' <summary>
    ''' Same as above with a hash code the caller computed. It must equal GetHashCode(key),
    ''' otherwise later lookups search the wrong bucket.
    ''' </summary>
    Protected Function CreateEntry(ByVal parentTrieIndex As Integer,
    ByVal key As TKey,
    ByVal hashCode As Integer) As Integer
      Dim length As Integer = If(_entries Is Nothing, Me.Resize(), _entries.Length)

      Return Me.CreateEntryCore(parentTrieIndex,
                                key,
                                hashCode,
                                length,
                                GetBucketIndex(hashCode,
                                               parentTrieIndex,
                                               length))
    End Function

    ''' <summary>
    ''' Takes a slot from the free list when there is one. Otherwise it appends at _count, the next
    ''' unused slot, since appends happen only while no slot is free. The Entry constructor links
    ''' the new entry as the parent's last child. The entry then heads its bucket chain and starts
    ''' with _defaultValue.
    ''' </summary>
    Protected Overridable Function CreateEntryCore(ByVal parentTrieIndex As Integer,
    ByVal key As TKey,
    ByVal hashCode As Integer,
    ByVal length As Integer,
    ByVal bucketIndex As Integer) As Integer
      Dim entryIndex As Integer

      If _nextFreeEntryIndex > -1 Then
        entryIndex = _nextFreeEntryIndex
        _nextFreeEntryIndex = _entries(entryIndex).NextEntryIndex
        _freeEntries -= 1
      Else
        entryIndex = _count
        ' The arrays are full, so Resize grows them and rebuilds every chain. The bucket index
        ' must be recomputed because it depends on the length. Example: three entries in three
        ' slots make Resize return 7, and the bucket is then taken modulo 7.
        If length = _count Then
          bucketIndex = GetBucketIndex(hashCode,
                                       parentTrieIndex,
                                       Me.Resize())
        End If
      End If
      _entries(entryIndex) = New Entry(Me,
                                       parentTrieIndex,
                                       entryIndex,
                                       hashCode,
                                       _buckets(bucketIndex))
      _keys(entryIndex) = key
      _values(entryIndex) = _defaultValue
      _buckets(bucketIndex) = entryIndex
      _count += 1
      Return entryIndex
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Overloads Function Equals(ByVal x As TKey,
    ByVal y As TKey,
    ByVal ignoreComparer As Integer) As Boolean
      ' Keys are compared through _comparer only when the candidate entry's ignore-comparer bit is
      ' clear; otherwise Object.Equals decides. A Nothing x matches only a y that is Nothing or
      ' equals Nothing.
      If ignoreComparer = 0 AndAlso _comparer IsNot Nothing Then
        Return _comparer.Equals(x, y)
      End If
      If x IsNot Nothing Then
        Return x.Equals(y)
      End If
      Return y Is Nothing OrElse y.Equals(Nothing)
    End Function

    ''' <summary>
    ''' Validates and link-resolves the parent, so a linked entry reports its target's first child.
    ''' Returns -1 when there are no children or the parent is invalid.
    ''' </summary>
    Protected ReadOnly Property FirstChildTrieIndex(ByVal parentTrieIndex As Integer) As Integer
      Get
        If parentTrieIndex <> -1 Then
          If Not Me.CheckParentTrieIndex(parentTrieIndex) Then
            Return -1
          End If
          Return _entries(parentTrieIndex).FirstChildEntryIndex
        Else
          Return _root.FirstChildEntryIndex
        End If
      End Get
    End Property

    ''' <summary>
    ''' Removes the entry from the bucket chain named by bucketIndex, relinking either its
    ''' predecessor or the bucket head. It can also unlink the entry from its parent's child list.
    ''' bucketIndex must come from the entry's current hash and parent.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Sub Free(ByVal entryIndex As Integer,
    ByVal bucketIndex As Integer,
    ByVal includeRelationships As Boolean)
      Dim previousEntryIndex As Integer = Me.GetPreviousEntryIndex(bucketIndex,
                                                                   entryIndex)

      If previousEntryIndex = -1 Then
        _buckets(bucketIndex) = _entries(entryIndex).NextEntryIndex
      Else
        _entries(previousEntryIndex).NextEntryIndex = _entries(entryIndex).NextEntryIndex
      End If
      If includeRelationships Then
        Me.FreeRelationships(entryIndex)
      End If
    End Sub

    ''' <summary>
    ''' Detaches an entry from its sibling list and repairs the parent's first-child field and
    ''' last-child bits; the parent is _root for top-level entries. The entry's own fields are left
    ''' as they are.
    ''' </summary>
    Protected Sub FreeRelationships(ByVal entryIndex As Integer)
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
        Return
      End If
      ' Reached only when the entry was the last child. If it also had no previous sibling, the
      ' parent's first child was just set to -1. The stale last-child bits do no harm, because
      ' LastChildTrieIndex checks FirstChildEntryIndex first.
      If previousSiblingEntryIndex <> -1 Then
        If parentEntryIndex = -1 Then
          _root.Register = _root.Register And ciIgnoreComparerMask Or previousSiblingEntryIndex
          Return
        End If
        _entries(parentEntryIndex).Register = _entries(parentEntryIndex).Register And ciIgnoreComparerMask Or previousSiblingEntryIndex
      End If
    End Sub

    ''' <summary>
    ''' Bucket = (multiplier × unsigned hash + unsigned parent) mod length, computed in Long so that
    ''' negative values map to 0..2^32-1. Example: hash 0, parent -1 and length 7 give 4294967295
    ''' mod 7 = 3. Including the parent places the same key under different parents in separate
    ''' buckets.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Shared Function GetBucketIndex(ByVal hashCode As Integer,
    ByVal parentTrieIndex As Integer,
    ByVal length As Integer) As Integer
      Return CInt((clPreHashCodeMultiplier * (hashCode And &HFFFFFFFFL) + (parentTrieIndex And &HFFFFFFFFL)) Mod length)
    End Function

    ''' <summary>
    ''' Gives the same bucket as the overload above when preHashCode comes from
    ''' GetPreHashCode(hashCode). A caller can thus reuse the multiplication across several parents.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Shared Function GetBucketIndex(ByVal preHashCode As Long,
    ByVal parentTrieIndex As Integer,
    ByVal length As Integer) As Integer
      Return CInt((preHashCode + (parentTrieIndex And &HFFFFFFFFL)) Mod length)
    End Function

    ''' <summary>
    ''' Starts from the link-resolved parent's first child, so the parent itself is never yielded.
    ''' An unknown orderMode or a childless parent gives an empty sequence. The sequences are lazy
    ''' and read the arrays while they are iterated.
    ''' </summary>
    Protected Function GetDescendants(ByVal parentTrieIndex As Integer,
    ByVal orderMode As enumOrderMode) As IEnumerable(Of Integer)
      Dim firstChildEntryIndex As Integer
      If parentTrieIndex < 0 Then
        firstChildEntryIndex = _root.FirstChildEntryIndex
      ElseIf Me.CheckParentTrieIndex(parentTrieIndex) Then
        firstChildEntryIndex = _entries(parentTrieIndex).FirstChildEntryIndex
      Else
        firstChildEntryIndex = -1
      End If
      If firstChildEntryIndex >= 0 Then
        Select Case orderMode
          Case enumOrderMode.postOrder
            Return Me.GetDescendantsPostOrder(firstChildEntryIndex)
          Case enumOrderMode.preOrder
            Return Me.GetDescendantsPreOrder(firstChildEntryIndex)
          Case enumOrderMode.traverse
            Return Me.GetDescendantsTraverse(firstChildEntryIndex)
        End Select
      End If
      Return GetDescendantsEmpty()
    End Function

    ''' <summary>
    ''' Walks one bucket chain. A match needs the same hash, the same parent and equal keys, so
    ''' identical keys under different parents stay distinct even in a shared bucket. Returns -1
    ''' when nothing matches or no storage exists.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Function GetEntryIndex(ByVal key As TKey,
    ByVal hashCode As Integer,
    ByVal bucketIndex As Integer,
    ByVal parentEntryIndex As Integer) As Integer
      If _entries IsNot Nothing Then
        Dim entryIndex As Integer = _buckets(bucketIndex)

        Do While entryIndex <> -1
          If _entries(entryIndex).HashCode = hashCode AndAlso
             _entries(entryIndex).ParentEntryIndex = parentEntryIndex AndAlso
             Me.Equals(key,
                       _keys(entryIndex),
                       _entries(entryIndex).Register And ciIgnoreComparerFlag) Then
            Return entryIndex
          End If
          entryIndex = _entries(entryIndex).NextEntryIndex
        Loop
      End If
      Return -1
    End Function

    Protected Overloads Function GetHashCode(ByVal key As TKey) As Integer
      Return GetHashCode(key,
                         _comparer)
    End Function

    ''' <summary>
    ''' Nothing keys get the fixed _nullHashCode. Other keys use the comparer when there is one, and
    ''' their own GetHashCode otherwise.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Overloads Shared Function GetHashCode(ByVal key As TKey,
    ByVal comparer As IEqualityComparer(Of TKey)) As Integer
      If key Is Nothing Then
        Return _nullHashCode
      End If
      If comparer IsNot Nothing Then
        Return comparer.GetHashCode(key)
      End If
      Return key.GetHashCode()
    End Function

    ''' <summary>
    ''' Like GetDescendants, but each yielded item pairs an entry's full key path with its value.
    ''' </summary>
    Protected Function GetItems(ByVal parentTrieIndex As Integer,
    ByVal orderMode As enumOrderMode) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
      Dim firstChildEntryIndex As Integer
      If parentTrieIndex < 0 Then
        firstChildEntryIndex = _root.FirstChildEntryIndex
      ElseIf Me.CheckParentTrieIndex(parentTrieIndex) Then
        firstChildEntryIndex = _entries(parentTrieIndex).FirstChildEntryIndex
      Else
        firstChildEntryIndex = -1
      End If
      If firstChildEntryIndex >= 0 Then
        Select Case orderMode
          Case enumOrderMode.postOrder
            Return Me.GetItemsPostOrder(firstChildEntryIndex)
          Case enumOrderMode.preOrder
            Return Me.GetItemsPreOrder(firstChildEntryIndex)
          Case enumOrderMode.traverse
            Return Me.GetItemsTraverse(firstChildEntryIndex)
        End Select
      End If
      Return GetItemsEmpty()
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Function GetLinkedToParentTrieIndex(ByVal parentTrieIndex As Integer) As Integer
      If _count Then
        Dim visited As HashSet(Of Integer) = Nothing
        ' Example: a stored -7 decodes as ((Not -7) - 1) And ciLinkedToMask, which is (6 - 1) = 5.
        Dim linkedToTrieIndex As Integer = ((Not _entries(parentTrieIndex).FirstChildEntryIndex) - 1) And ciLinkedToMask
        Dim isChained As Boolean = False
        Dim isBroken As Boolean = False

        Do
          If linkedToTrieIndex < 0 OrElse
             linkedToTrieIndex >= _entries.Length OrElse
             (_entries(linkedToTrieIndex).ParentEntryIndex = 0 AndAlso _entries(linkedToTrieIndex).FirstChildEntryIndex = 0) Then
            isBroken = True
            Exit Do
          End If
          If _entries(linkedToTrieIndex).FirstChildEntryIndex >= -1 Then Exit Do
          ' The visited set is only built once a second hop is needed, so a single link allocates
          ' nothing. It starts with the starting entry, so a chain that leads back to it counts as
          ' a cycle.
          If visited Is Nothing Then
            visited = New HashSet(Of Integer) From {parentTrieIndex}
          End If
          If Not visited.Add(linkedToTrieIndex) Then
            isBroken = True
            Exit Do
          End If
          linkedToTrieIndex = ((Not _entries(linkedToTrieIndex).FirstChildEntryIndex) - 1) And ciLinkedToMask
          isChained = True
        Loop

        ' Example: if 2 links to 5 and 5 links to 8, entry 2 is rewritten to point at 8 directly,
        ' and its next lookup takes one hop.
        If Not isBroken Then
          If isChained Then
            If (_entries(parentTrieIndex).FirstChildEntryIndex And ciScopeFlag) = 0 Then
              _entries(parentTrieIndex).FirstChildEntryIndex = ((Not linkedToTrieIndex) - 1) Xor ciScopeFlag
            Else
              _entries(parentTrieIndex).FirstChildEntryIndex = (Not linkedToTrieIndex) - 1
            End If
          End If
          Return linkedToTrieIndex
        End If

        If _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then
          _entries(parentTrieIndex).FirstChildEntryIndex = -1
          _linkToCount -= 1
        End If
      End If
      Return parentTrieIndex
    End Function

    ''' <summary>
    ''' Resolves trieIndex's link, except when scope is full and the link does not have full scope.
    ''' Unlinked or invalid indices come back unchanged.
    ''' </summary>
    Protected Function GetLinkedToTrieIndex(ByVal trieIndex As Integer,
    ByVal scope As enumTrieLinkedToScope) As Integer
      If _count <> 0 AndAlso
         trieIndex >= 0 AndAlso
         trieIndex < _entries.Length AndAlso
         _entries(trieIndex).FirstChildEntryIndex < -1 Then
        If scope <> enumTrieLinkedToScope.full OrElse (_entries(trieIndex).FirstChildEntryIndex And ciFullScope) = ciFullScope Then
          Return Me.GetLinkedToParentTrieIndex(trieIndex)
        End If
      End If
      Return trieIndex
    End Function

    ''' <summary>
    ''' Follows ParentEntryIndex up to the root and reverses the result: c under b under a gives {a,
    ''' b, c}. The real parent chain is used, not links. An invalid index gives an empty array.
    ''' </summary>
    Protected Function GetPath(ByVal trieIndex As Integer) As TKey()
      Dim path As New List(Of TKey)()

      Do While Me.CheckTrieIndex(trieIndex)
        path.Add(_keys(trieIndex))
        trieIndex = _entries(trieIndex).ParentEntryIndex
      Loop
      path.Reverse()
      Return path.ToArray()
    End Function

    Protected Shared Function GetPreHashCode(ByVal hashCode As Integer) As Long
      Return clPreHashCodeMultiplier * (hashCode And &HFFFFFFFFL)
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Function GetTrieIndexFullScope(ByVal trieIndex As Integer) As Integer
      Dim firstChildEntryIndex As Integer = _entries(trieIndex).FirstChildEntryIndex

      If firstChildEntryIndex >= -1 OrElse (firstChildEntryIndex And ciFullScope) <> ciFullScope Then
        Return trieIndex
      End If
      Return Me.GetLinkedToParentTrieIndex(trieIndex)
    End Function

    ''' <summary>
    ''' Unlike TryGetValue, creates a missing key with _defaultValue, so it always returns a valid
    ''' index and a value.
    ''' </summary>
    Protected Function GetValue(ByVal key As TKey,
    ByRef value As TValue) As Integer
      Dim index As Integer = Me.IndexOfCore(-1,
                                            key)

      value = _values(GetTrieIndexFullScope(index))
      Return index
    End Function

    Protected Function GetValue(ByVal parentTrieIndex As Integer,
    ByVal key As TKey,
    ByRef value As TValue) As Integer
      ' An invalid parent falls back to the root. Because the check takes parentTrieIndex ByRef, a
      ' linked parent has already been replaced by its target when If picks it.
      Dim index As Integer = Me.IndexOfCore(If(Me.CheckParentTrieIndex(parentTrieIndex), parentTrieIndex, -1),
                                            key)

      value = _values(GetTrieIndexFullScope(index))
      Return index
    End Function

    Protected Function GetValue(ByVal keys() As TKey,
    ByRef value As TValue) As Integer
      Dim parentTrieIndex As Integer = -1
      Dim index As Integer = Me.IndexOf(parentTrieIndex,
                                        keys)

      ' Missing path keys are created. Only an empty path yields -1, and then _rootValue is
      ' reported.
      value = If(index = -1, _rootValue, _values(GetTrieIndexFullScope(index)))
      Return index
    End Function

    Protected Function GetValue(ByVal parentTrieIndex As Integer,
    ByVal keys() As TKey,
    ByRef value As TValue) As Integer
      Dim index As Integer = Me.IndexOf(parentTrieIndex,
                                        keys)

      value = If(index = -1, _rootValue, _values(GetTrieIndexFullScope(index)))
      Return index
    End Function

    Protected Function HasChildren(ByVal parentTrieIndex As Integer) As Boolean
      ' The parent is link-resolved first, so a linked entry has children exactly when its target
      ' does.
      Return Me.CheckParentTrieIndex(parentTrieIndex) AndAlso _entries(parentTrieIndex).FirstChildEntryIndex > -1
    End Function

    Protected ReadOnly Property HashCode(ByVal trieIndex As Integer) As Integer
      Get
        Return _entries(trieIndex).HashCode
      End Get
    End Property

    ''' <summary>
    ''' The last child is stored only in the parent's Register. The first-child test guards against
    ''' stale bits left after the last child was removed.
    ''' </summary>
    Protected ReadOnly Property LastChildTrieIndex(ByVal parentTrieIndex As Integer) As Integer
      Get
        If parentTrieIndex = -1 Then
          If _root.FirstChildEntryIndex < 0 Then
            Return -1
          End If
          Return _root.Register And ciLastChildEntryIndexMask
        End If
        If Me.CheckParentTrieIndex(parentTrieIndex) Then
          If _entries(parentTrieIndex).FirstChildEntryIndex < 0 Then
            Return -1
          End If
          Return _entries(parentTrieIndex).Register And ciLastChildEntryIndexMask
        End If
        Return -1
      End Get
    End Property

    Protected Function IndexOf(ByVal key As TKey) As Integer
      Return Me.IndexOfCore(-1,
                          key)
    End Function

    ''' <summary>
    ''' An invalid parent is replaced by -1 and a linked parent by its target. Either replacement is
    ''' reported back through the ByRef argument.
    ''' </summary>
    Protected Function IndexOf(ByRef parentTrieIndex As Integer,
    ByVal key As TKey) As Integer
      If Not Me.CheckParentTrieIndex(parentTrieIndex) Then
        parentTrieIndex = -1
      End If
      Return Me.IndexOfCore(parentTrieIndex,
                          key)
    End Function

    Protected Function IndexOf(ByVal parentTrieIndex As Integer,
    ByVal key As TKey,
    ByVal hashCode As Integer) As Integer
      Return Me.IndexOfCore(parentTrieIndex,
                          key,
                          hashCode)
    End Function

    ''' <summary>
    ''' IndexOfCore creates missing keys, so a change in _count shows whether this call added the
    ''' entry.
    ''' </summary>
    Protected Function IndexOf(ByVal parentTrieIndex As Integer,
    ByVal key As TKey,
    ByVal hashCode As Integer,
    ByRef isNew As Boolean) As Integer
      Dim count As Integer = _count
      Dim trieIndex As Integer = Me.IndexOfCore(parentTrieIndex,
                                              key,
                                              hashCode)

      isNew = _count <> count

      Return trieIndex
    End Function

    Protected Function IndexOf(ByVal ParamArray keys() As TKey) As Integer
      Dim index As Integer = -1

      Return Me.IndexOf(index,
                        keys)
    End Function

    ''' <summary>
    ''' Walks the path and creates missing keys. An empty path returns the checked parent. On
    ''' return, parentTrieIndex holds the resolved parent used for the last key, not the starting
    ''' index.
    ''' </summary>
    Protected Function IndexOf(ByRef parentTrieIndex As Integer,
    ByVal ParamArray keys() As TKey) As Integer
      Dim keysLength As Integer = If(keys Is Nothing, 0, keys.Length)
      Dim ret As Integer

      If Not Me.CheckParentTrieIndex(parentTrieIndex) Then
        parentTrieIndex = -1
      End If
      If keysLength Then
        ret = Me.IndexOfCore(parentTrieIndex,
                           keys(0))
        For index As Integer = 1 To keysLength - 1
          ' The previous step's link is followed in either scope, so a path can continue into a
          ' linked-to subtree.
          parentTrieIndex = Me.GetLinkedToParentTrieIndex(ret)
          ret = Me.IndexOfCore(parentTrieIndex,
                             keys(index))
        Next
      Else
        ret = parentTrieIndex
      End If

      Return ret
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Function IndexOfCore(ByVal parentTrieIndex As Integer,
    ByVal key As TKey) As Integer
      Return Me.IndexOfCore(parentTrieIndex,
                          key,
                          GetHashCode(key,
                                      _comparer))
    End Function

    ''' <summary>
    ''' Finds or creates the child of parentTrieIndex with this key, creating storage on first use.
    ''' The parent's link is only resolved when _linkToCount is nonzero, so tries without links skip
    ''' that check.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Function IndexOfCore(ByVal parentTrieIndex As Integer,
    ByVal key As TKey,
    ByVal hashCode As Integer) As Integer
      If _linkToCount Then
        If _entries IsNot Nothing Then
          If parentTrieIndex >= 0 Then
            If parentTrieIndex < _entries.Length Then
              If _entries(parentTrieIndex).FirstChildEntryIndex < -1 Then
                parentTrieIndex = Me.GetLinkedToParentTrieIndex(parentTrieIndex)
              End If
            End If
          End If
        End If
      End If

      Dim length As Integer = If(_entries Is Nothing, Me.Resize(), _entries.Length)
      Dim bucketIndex As Integer = GetBucketIndex(hashCode,
                                                parentTrieIndex,
                                                length)
      Dim entryIndex As Integer = Me.GetEntryIndex(key,
                                                   hashCode,
                                                   bucketIndex,
                                                   parentTrieIndex)

      If entryIndex = -1 Then
        ' When CreateEntrySupported is overridden to return True, the overridable CreateEntryCore
        ' runs. Otherwise the same steps run inline, and a derived CreateEntryCore is not called.
        If _createEntrySupported Then
          entryIndex = Me.CreateEntryCore(parentTrieIndex,
                                          key,
                                          hashCode,
                                          length,
                                          bucketIndex)
        Else
          If _nextFreeEntryIndex > -1 Then
            entryIndex = _nextFreeEntryIndex
            _nextFreeEntryIndex = _entries(entryIndex).NextEntryIndex
            _freeEntries -= 1
          Else
            entryIndex = _count
            If length = _count Then
              bucketIndex = GetBucketIndex(hashCode,
                                           parentTrieIndex,
                                           Me.Resize)
            End If
          End If
          _entries(entryIndex) = New Entry(Me,
                                           parentTrieIndex,
                                           entryIndex,
                                           hashCode,
                                           _buckets(bucketIndex))
          _keys(entryIndex) = key
          _values(entryIndex) = _defaultValue
          _buckets(bucketIndex) = entryIndex
          _count += 1
        End If
      End If

      Return entryIndex
    End Function

    ''' <summary>
    ''' Returns Nothing for an invalid or freed index. A linked entry reports its own key.
    ''' </summary>
    Protected ReadOnly Property Key(ByVal trieIndex As Integer) As TKey
      Get
        If Not Me.CheckTrieIndex(trieIndex) Then Return Nothing
        Return _keys(trieIndex)
      End Get
    End Property

    ''' <summary>
    ''' Makes trieIndex borrow the children of linkedToTrieIndex. With full scope, bit 30 of scope,
    ''' value reads go to the target as well. Both indices are validated and link-resolved ByRef, so
    ''' the stored target is the end of any chain existing at that moment.
    ''' </summary>
    Protected Function LinkTo(ByVal trieIndex As Integer,
    ByVal linkedToTrieIndex As Integer,
    ByVal scope As enumTrieLinkedToScope) As Boolean
      Dim originalTrieIndex As Integer = trieIndex
      Dim scopeFlag As Integer = CInt(scope) And ciScopeFlag

      If Me.CheckParentTrieIndex(trieIndex) AndAlso Me.CheckParentTrieIndex(linkedToTrieIndex) Then
        Dim firstChildEntryIndex As Integer = _entries(trieIndex).FirstChildEntryIndex

        ' trieIndex is unchanged only if it was not linked before. In that case it may be linked
        ' only while it has no children of its own.
        If trieIndex = originalTrieIndex Then
          If firstChildEntryIndex <> -1 Then Return False
          ' A full-scope link also clears the entry's own value, since reads now go to the target.
          ' Example: target 5 is stored as -7. Xor ciScopeFlag instead yields a children-only
          ' link.
          If scopeFlag <> 0 Then
            _entries(trieIndex).FirstChildEntryIndex = (Not linkedToTrieIndex) - 1
            _values(trieIndex) = Nothing
          Else
            _entries(trieIndex).FirstChildEntryIndex = ((Not linkedToTrieIndex) - 1) Xor ciScopeFlag
          End If
          _linkToCount += 1
          Return True
        End If
        ' trieIndex was already linked and resolves to the same target. Its scope may be widened
        ' to full but never narrowed. An already linked entry resolving to another target falls
        ' through and returns False.
        If trieIndex = linkedToTrieIndex Then
          If scopeFlag <> 0 AndAlso (firstChildEntryIndex And ciScopeFlag) = 0 Then
            _entries(originalTrieIndex).FirstChildEntryIndex = firstChildEntryIndex Or ciScopeFlag
            _values(originalTrieIndex) = Nothing
          End If
          Return True
        End If
      End If
      Return False
    End Function

    ''' <summary>
    ''' Moves trieIndex and its subtree to just after newPreviousSiblingTrieIndex, adopting that
    ''' sibling's parent. A move to another parent requires that the parent is neither the entry nor
    ''' one of its descendants, and has no child with the same key. Otherwise nothing changes and
    ''' False is returned.
    ''' </summary>
    Protected Overridable Function MoveAfter(ByVal trieIndex As Integer,
    ByVal newPreviousSiblingTrieIndex As Integer) As Boolean
      If Me.CheckTrieIndex(trieIndex) AndAlso Me.CheckTrieIndex(newPreviousSiblingTrieIndex) Then
        Dim newParentTrieIndex As Integer = _entries(newPreviousSiblingTrieIndex).ParentEntryIndex

        ' AndAlso binds tighter than OrElse, so the three checks apply only when the parent
        ' changes. Same-parent moves skip the key check, because the entry's own key would match
        ' itself.
        If newParentTrieIndex = _entries(trieIndex).ParentEntryIndex OrElse
           newParentTrieIndex <> trieIndex AndAlso
           Not Me.IsAncestor(trieIndex,
                             newParentTrieIndex) AndAlso
           Me.TryIndexOfCore(newParentTrieIndex,
                             _keys(trieIndex)) = -1 Then
          Entry.Move(Me,
                     trieIndex,
                     newParentTrieIndex,
                     newPreviousSiblingTrieIndex)
          Return True
        End If
      End If
      Return False
    End Function

    ''' <summary>
    ''' Mirror of MoveAfter, placing the entry just before newNextSiblingTrieIndex under that
    ''' sibling's parent.
    ''' </summary>
    Protected Overridable Function MoveBefore(ByVal trieIndex As Integer,
    ByVal newNextSiblingTrieIndex As Integer) As Boolean
      If Me.CheckTrieIndex(trieIndex) AndAlso Me.CheckTrieIndex(newNextSiblingTrieIndex) Then
        Dim newParentTrieIndex As Integer = _entries(newNextSiblingTrieIndex).ParentEntryIndex

        If newParentTrieIndex = _entries(trieIndex).ParentEntryIndex OrElse
           newParentTrieIndex <> trieIndex AndAlso
           Not Me.IsAncestor(trieIndex,
                             newParentTrieIndex) AndAlso
           Me.TryIndexOfCore(newParentTrieIndex,
                             _keys(trieIndex)) = -1 Then
          ' Placing the entry after the next sibling's predecessor puts it right before that
          ' sibling. A -1 predecessor makes it the first child.
          Entry.Move(Me,
                     trieIndex,
                     newParentTrieIndex,
                     _entries(newNextSiblingTrieIndex).PreviousSiblingEntryIndex)
          Return True
        End If
      End If
      Return False
    End Function

    Protected ReadOnly Property ParentTrieIndex(ByVal trieIndex As Integer) As Integer
      Get
        If Not Me.CheckTrieIndex(trieIndex) Then Return -1
        Return _entries(trieIndex).ParentEntryIndex
      End Get
    End Property

    ''' <summary>
    ''' Removes the key together with its subtree. Returns False when the key is absent, since
    ''' RemoveAt(-1) removes nothing.
    ''' </summary>
    Protected Function Remove(ByVal key As TKey) As Boolean
      Return RemoveAt(TryIndexOfCore(-1,
                                     key))
    End Function

    Protected Function Remove(ByVal parentTrieIndex As Integer,
    ByVal key As TKey) As Boolean
      Return RemoveAt(TryIndexOfCore(parentTrieIndex,
                                     key))
    End Function

    Protected Function Remove(ByVal ParamArray keys() As TKey) As Boolean
      Return RemoveAt(TryIndexOf(-1,
                                 keys))
    End Function

    Protected Function Remove(ByVal parentTrieIndex As Integer,
    ByVal ParamArray keys() As TKey) As Boolean
      Return RemoveAt(TryIndexOf(parentTrieIndex,
                                 keys))
    End Function

    ''' <summary>
    ''' Removes an entry and its whole subtree without recursion. Only the first popped entry is
    ''' unlinked from its parent's child list. Descendants are freed without relinking siblings,
    ''' since all of them go. Returns True when the first index was valid.
    ''' </summary>
    Protected Overridable Function RemoveAt(ByVal trieIndex As Integer) As Boolean
      Dim includeRelationships As Boolean = True
      Dim length As Integer = If(_entries Is Nothing, 0, _entries.Length)
      Dim trieIndices As New Stack(Of Integer)()

      trieIndices.Push(trieIndex)
      Do While trieIndices.Count
        trieIndex = trieIndices.Pop()
        If Me.CheckTrieIndex(trieIndex) Then
          Dim removedEntry As Entry = _entries(trieIndex)
          Dim bucketIndex As Integer = GetBucketIndex(removedEntry.HashCode,
                                                      removedEntry.ParentEntryIndex,
                                                      length)

          ' A linked entry's target subtree belongs elsewhere and is left alone; only the link
          ' count drops. Links elsewhere that point into this subtree stay as they are.
          ' GetLinkedToParentTrieIndex clears such a link once its target turns out to be a freed
          ' slot.
          If removedEntry.FirstChildEntryIndex < -1 Then
            _linkToCount -= 1
          ElseIf removedEntry.FirstChildEntryIndex > -1 Then
            trieIndices.Push(removedEntry.FirstChildEntryIndex)
          End If

          Free(trieIndex,
               bucketIndex,
               includeRelationships)

          ' The slot becomes the new free-list head. New Entry(next) sets parent and first child
          ' to 0, the pattern CheckTrieIndex treats as freed. Key and value are cleared.
          _entries(trieIndex) = New Entry(_nextFreeEntryIndex)
          _keys(trieIndex) = Nothing
          _values(trieIndex) = Nothing
          _nextFreeEntryIndex = trieIndex
          _freeEntries += 1
          _count -= 1
          ' includeRelationships stays False after the first entry, so only descendants push their
          ' next siblings. The removed entry's own siblings remain in the trie.
          If includeRelationships Then
            includeRelationships = False
          ElseIf removedEntry.NextSiblingEntryIndex <> -1 Then
            trieIndices.Push(removedEntry.NextSiblingEntryIndex)
          End If
        End If
      Loop
      Return includeRelationships = False
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Function Resize() As Integer
      If _entries Is Nothing Then
        ' First allocation: three slots, every bucket -1.
        _buckets = New Integer() {-1, -1, -1}
        _entries = New Entry(2) {}
        _keys = New TKey(2) {}
        _values = New TValue(2) {}
        Return 3
      End If

      Dim newLength As Integer

      ' The next length comes from a fixed table keyed by the current count. That count equals the
      ' current length when CreateEntryCore finds the arrays full. A count not in the table
      ' returns the current length and reallocates nothing.
      Select Case _count
        Case 3
          newLength = 7
        Case 7
          newLength = 17
        Case 17
          newLength = 37
        Case 37
          newLength = 79
        Case 79
          newLength = 163
        Case 163
          newLength = 331
        Case 331
          newLength = 673
        Case 673
          newLength = 1361
        Case 1361
          newLength = 2729
        Case 2729
          newLength = 5471
        Case 5471
          newLength = 10949
        Case 10949
          newLength = 21911
        Case 21911
          newLength = 43853
        Case 43853
          newLength = 87719
        Case 87719
          newLength = 175447
        Case 175447
          newLength = 350899
        Case 350899
          newLength = 701819
        Case 701819
          newLength = 1403641
        Case 1403641
          newLength = 2807303
        Case 2807303
          newLength = 5614657
        Case 5614657
          newLength = 11229331
        Case 11229331
          newLength = 22458671
        Case 22458671
          newLength = 44917381
        Case 44917381
          newLength = 89478481
        Case 89478481
          newLength = Integer.MaxValue
        Case Else
          Return _entries.Length
      End Select

      _buckets = New Integer(newLength - 1) {}
      CommonFunctions.MemSet(_buckets, &HFF)
      Dim newEntries(newLength - 1) As Entry
      CommonFunctions.memcpy(newEntries, _entries, _entries.Length * _sizeOfEntry)
      _entries = newEntries
      Dim newKeys(newLength - 1) As TKey
      Array.Copy(_keys, newKeys, _keys.Length)
      _keys = newKeys
      Dim newValues(newLength - 1) As TValue
      Array.Copy(_values, newValues, _values.Length)
      _values = newValues

      ' Every slot is live here, because growth happens only with an empty free list, so every
      ' entry is reinserted. The loop handles two entries per pass and the last one separately.
      ' That covers every slot because every count in the table is odd.
      For index As Integer = 0 To _count - 2 Step 2
        UpdateEntry(index, newLength)
        UpdateEntry(index + 1, newLength)
      Next
      UpdateEntry(_count - 1, newLength)
      Return newLength
    End Function

    ''' <summary>
    ''' Moves the entry and its subtree to the end of newParentTrieIndex's children, with -1 meaning
    ''' top level. The uniqueness and cycle checks are those of MoveAfter. The ByRef check replaces
    ''' a linked new parent with its target, so the entry lands under the target. An unchanged
    ''' parent returns False.
    ''' </summary>
    Protected Overridable Function SetParentTrieIndex(ByVal trieIndex As Integer,
    ByVal newParentTrieIndex As Integer) As Boolean
      If Me.CheckTrieIndex(trieIndex) AndAlso (newParentTrieIndex = -1 OrElse Me.CheckParentTrieIndex(newParentTrieIndex)) Then
        Dim oldParentTrieIndex As Integer = _entries(trieIndex).ParentEntryIndex

        If newParentTrieIndex <> oldParentTrieIndex AndAlso
        trieIndex <> newParentTrieIndex AndAlso
        Not Me.IsAncestor(trieIndex,
                        newParentTrieIndex) AndAlso
        Me.TryIndexOfCore(newParentTrieIndex,
                        _keys(trieIndex)) = -1 Then
          Entry.Move(Me,
                     trieIndex,
                     newParentTrieIndex,
                     Me.LastChildTrieIndex(newParentTrieIndex))
          Return True
        End If
      End If
      Return False
    End Function

    Protected Overloads Shared Sub Swap(Of T)(ByRef x As T,
    ByRef y As T)
      Dim tmp As T = x

      x = y
      y = tmp
    End Sub

    ''' <summary>
    ''' Renames a top-level key and fails if newKey already exists. If oldKey is missing, newKey is
    ''' simply added. A renamed entry keeps its index, value and children.
    ''' </summary>
    Protected Function Transcode(ByVal oldKey As TKey,
    ByVal newKey As TKey) As Boolean
      If Me.TryIndexOfCore(-1,
                           newKey) = -1 Then
        Dim entryIndex As Integer = Me.TryIndexOfCore(-1,
                                                    oldKey)

        If entryIndex = -1 Then
          Me.IndexOfCore(-1,
                         newKey)
        Else
          Me.TranscodeCore(-1,
                           newKey,
                           entryIndex)
        End If
        Return True
      End If
      Return False
    End Function

    Protected Function Transcode(ByVal parentTrieIndex As Integer,
    ByVal oldKey As TKey,
    ByVal newKey As TKey) As Boolean
      If Me.TryIndexOfCore(parentTrieIndex,
                           newKey) = -1 Then
        Dim entryIndex As Integer = Me.TryIndexOfCore(parentTrieIndex,
                                                    oldKey)

        If entryIndex = -1 Then
          Me.IndexOfCore(parentTrieIndex,
                         newKey)
        Else
          Me.TranscodeCore(parentTrieIndex,
                           newKey,
                           entryIndex)
        End If
        Return True
      End If
      Return False
    End Function

    ''' <summary>
    ''' Renames the entry at trieIndex within its own parent. Fails when a sibling already has
    ''' newKey.
    ''' </summary>
    Protected Function Transcode(ByVal trieIndex As Integer,
    ByVal newKey As TKey) As Boolean
      If Me.CheckTrieIndex(trieIndex) Then
        Dim parentTrieIndex As Integer = _entries(trieIndex).ParentEntryIndex

        If Me.TryIndexOfCore(parentTrieIndex,
                             newKey) = -1 Then
          Me.TranscodeCore(parentTrieIndex,
                           newKey,
                           trieIndex)
          Return True
        End If
      End If
      Return False
    End Function

    ''' <summary>
    ''' Looks up without creating. value is left as passed when the key is missing, and the index,
    ''' or -1, is returned.
    ''' </summary>
    Protected Function TryGetValue(ByVal key As TKey,
    ByRef value As TValue) As Integer
      Dim index As Integer = Me.TryIndexOfCore(-1,
                                               key)

      If index <> -1 Then
        value = _values(GetTrieIndexFullScope(index))
      End If
      Return index
    End Function

    Protected Function TryGetValue(ByVal parentTrieIndex As Integer,
    ByVal key As TKey,
    ByRef value As TValue) As Integer
      Dim index As Integer = Me.TryIndexOfCore(parentTrieIndex,
                                               key)

      If index <> -1 Then
        value = _values(GetTrieIndexFullScope(index))
      End If
      Return index
    End Function

    Protected Function TryGetValue(ByVal keys() As TKey,
    ByRef value As TValue) As Integer
      Dim index As Integer = Me.TryIndexOf(-1,
                                           keys)

      If index <> -1 Then
        value = _values(GetTrieIndexFullScope(index))
      End If
      Return index
    End Function

    Protected Function TryGetValue(ByVal parentTrieIndex As Integer,
    ByVal keys() As TKey,
    ByRef value As TValue) As Integer
      Dim index As Integer = Me.TryIndexOf(parentTrieIndex,
                                           keys)

      If index <> -1 Then
        value = _values(GetTrieIndexFullScope(index))
      End If
      Return index
    End Function

    Protected Function TryIndexOf(ByVal key As TKey) As Integer
      Return Me.TryIndexOfCore(-1,
                               key)
    End Function

    Protected Function TryIndexOf(ByVal parentTrieIndex As Integer,
    ByVal key As TKey) As Integer
      Return Me.TryIndexOfCore(parentTrieIndex,
                               key)
    End Function

    Protected Function TryIndexOf(ByVal parentTrieIndex As Integer,
    ByVal key As TKey,
    ByVal hashCode As Integer) As Integer
      If _entries IsNot Nothing Then
        Dim length As Integer = _entries.Length
        Dim bucketIndex As Integer = GetBucketIndex(hashCode,
                                                    parentTrieIndex,
                                                    length)

        Return Me.GetEntryIndex(key,
                                hashCode,
                                bucketIndex,
                                parentTrieIndex)
      End If
      Return -1
    End Function

    Protected Function TryIndexOf(ByVal ParamArray keys() As TKey) As Integer
      Return Me.TryIndexOf(-1,
                           keys)
    End Function

    ''' <summary>
    ''' Walks the path without creating keys or following links. Any missing step gives -1, and an
    ''' empty path returns parentTrieIndex unchecked.
    ''' </summary>
    Protected Function TryIndexOf(ByVal parentTrieIndex As Integer,
    ByVal ParamArray keys() As TKey) As Integer
      Dim keysLength As Integer = If(keys Is Nothing, 0, keys.Length)

      If keysLength Then
        For index As Integer = 0 To keysLength - 1
          parentTrieIndex = Me.TryIndexOfCore(parentTrieIndex,
                                              keys(index))
          If parentTrieIndex = -1 Then Return -1
        Next
      End If
      Return parentTrieIndex
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Function TryIndexOfCore(ByVal parentTrieIndex As Integer,
    ByVal key As TKey) As Integer
      If _entries IsNot Nothing Then
        Dim length As Integer = _entries.Length
        Dim hashCode As Integer = GetHashCode(key,
                                            _comparer)
        Dim bucketIndex As Integer = GetBucketIndex(hashCode,
                                                  parentTrieIndex,
                                                  length)

        Return Me.GetEntryIndex(key,
                                hashCode,
                                bucketIndex,
                                parentTrieIndex)
      End If
      Return -1
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Protected Function TryIndexOfCore(ByVal parentTrieIndex As Integer,
    ByVal key As TKey,
    ByVal hashCode As Integer) As Integer
      If _entries IsNot Nothing Then
        Dim length As Integer = _entries.Length
        Dim bucketIndex As Integer = GetBucketIndex(hashCode,
                                                  parentTrieIndex,
                                                  length)

        Return Me.GetEntryIndex(key,
                                hashCode,
                                bucketIndex,
                                parentTrieIndex)
      End If
      Return -1
    End Function

    ''' <summary>
    ''' Removes a link of either scope by resetting FirstChildEntryIndex to -1, so the entry again
    ''' has no children of its own. _linkToCount is kept in step.
    ''' </summary>
    Protected Sub Unlink(ByVal trieIndex As Integer)
      If Me.CheckTrieIndex(trieIndex) Then
        If _entries(trieIndex).FirstChildEntryIndex < -1 Then
          _entries(trieIndex).FirstChildEntryIndex = -1
          _linkToCount -= 1
        End If
      End If
    End Sub

    ''' <summary>
    ''' if parentTrieIndex < 0 Then this property equals Me(-1, ...)FirstChildTreeIndex.
    ''' </summary>
    ''' <param name="parentTrieIndex"></param>
    Protected ReadOnly Property UnsafeFirstChildTrieIndex(ByVal parentTrieIndex As Integer) As Integer
      Get
        If parentTrieIndex < 0 Then
          Return _root.FirstChildEntryIndex
        End If
        Dim firstChildEntryIndex As Integer = _entries(parentTrieIndex).FirstChildEntryIndex

        ' Follows a link of either scope and returns the target's first child. parentTrieIndex
        ' itself is not validated.
        If firstChildEntryIndex < -1 Then
          Return _entries(Me.GetLinkedToParentTrieIndex(parentTrieIndex)).FirstChildEntryIndex
        End If
        Return firstChildEntryIndex
      End Get
    End Property

    ''' <summary>
    ''' No validation is done. An out-of-range index throws, and a freed slot returns Nothing
    ''' because RemoveAt cleared its key.
    ''' </summary>
    Protected ReadOnly Property UnsafeKey(ByVal trieIndex As Integer) As TKey
      Get
        If trieIndex = -1 Then Return Nothing
        Return _keys(trieIndex)
      End Get
    End Property

    Protected ReadOnly Property UnsafeParentTrieIndex(ByVal trieIndex As Integer) As Integer
      Get
        If trieIndex = -1 Then Return -1
        Return _entries(trieIndex).ParentEntryIndex
      End Get
    End Property

    Protected ReadOnly Property UnsafeValue(ByVal trieIndex As Integer) As TValue
      Get
        If trieIndex = -1 Then
          Return _rootValue
        End If
        Return _values(trieIndex)
      End Get
    End Property

    ''' <summary>
    ''' Applies fnCopyValue to _rootValue and to the value of each index yielded by a pre-order walk
    ''' of the whole trie. Passing Nothing leaves the trie unchanged.
    ''' </summary>
    Protected Shared Function UpdateValues(Of TTrie As TrieCore(Of TKey, TComparerFactory, TValue))(ByVal trie As TTrie,
    ByVal fnCopyValue As Func(Of TValue, TValue)) As TTrie
      If fnCopyValue IsNot Nothing Then
        Dim values() As TValue = trie._values

        trie._rootValue = fnCopyValue(trie._rootValue)
        For Each trieIndex As Integer In trie.GetDescendants(-1, enumOrderMode.preOrder)
          values(trieIndex) = fnCopyValue(values(trieIndex))
        Next
      End If
      Return trie
    End Function

    Protected Shared Function UpdateValues(Of TTrie As TrieCore(Of TKey, TComparerFactory, TValue))(ByVal trie As TTrie,
    ByVal fnCopyValue As Func(Of Integer, TValue, TValue)) As TTrie
      If fnCopyValue IsNot Nothing Then
        Dim values() As TValue = trie._values

        trie._rootValue = fnCopyValue(-1, trie._rootValue)
        For Each trieIndex As Integer In trie.GetDescendants(-1, enumOrderMode.preOrder)
          values(trieIndex) = fnCopyValue(trieIndex, values(trieIndex))
        Next
      End If
      Return trie
    End Function

#End Region

#Region "protected Iterators"

    ''' <summary>
    ''' Yields the direct children of the link-resolved parent, or the top-level entries for a
    ''' negative index, in sibling order. Being lazy, it reads the arrays as it goes.
    ''' </summary>
    Protected Iterator Function GetChildren(ByVal parentTrieIndex As Integer) As IEnumerable(Of Integer)
      Dim trieIndex As Integer = If(parentTrieIndex < 0,
                                    _root.FirstChildEntryIndex,
                                    If(Me.CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

      Do While trieIndex >= 0
        Yield trieIndex
        trieIndex = _entries(trieIndex).NextSiblingEntryIndex
      Loop
    End Function

    Protected Shared Iterator Function GetDescendantsEmpty() As IEnumerable(Of Integer)
    End Function

    ''' <summary>
    ''' Post-order without recursion. The first inner loop descends along first children and pushes
    ''' each parent. The second yields the current entry, then moves to its next sibling and
    ''' descends again. When a list is exhausted it pops and yields the parent. Example: A with
    ''' children B and C yields B, C, A.
    ''' </summary>
    Private Iterator Function GetDescendantsPostOrder(ByVal entryIndex As Integer) As IEnumerable(Of Integer)
      Dim parentEntryIndices As New Stack(Of Integer)()

      Do
        Do
          ' A linked entry whose target has children is descended into through the target's child
          ' list. The linked entry is yielded after those children, so the target's entries appear
          ' under every entry linking to them.
          If _entries(entryIndex).FirstChildEntryIndex < -1 Then
            Dim linkedToTrieIndex As Integer = Me.GetLinkedToParentTrieIndex(entryIndex)

            If _entries(linkedToTrieIndex).FirstChildEntryIndex > -1 Then
              parentEntryIndices.Push(entryIndex)
              entryIndex = _entries(linkedToTrieIndex).FirstChildEntryIndex
              Continue Do
            End If
          End If
          If _entries(entryIndex).FirstChildEntryIndex <= -1 Then Exit Do
          parentEntryIndices.Push(entryIndex)
          entryIndex = _entries(entryIndex).FirstChildEntryIndex
        Loop
        Do
          Yield entryIndex
          If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then
            entryIndex = _entries(entryIndex).NextSiblingEntryIndex
            Exit Do
          End If
          If parentEntryIndices.Count = 0 Then Return
          entryIndex = parentEntryIndices.Pop()
        Loop
      Loop
    End Function

    ''' <summary>
    ''' Pre-order with an explicit stack. The next sibling is pushed before the first child, so the
    ''' child is popped first. Example: A with children B, C and next sibling D yields A, B, C, D. A
    ''' linked entry pushes its target's first child instead of its own.
    ''' </summary>
    Private Iterator Function GetDescendantsPreOrder(ByVal entryIndex As Integer) As IEnumerable(Of Integer)
      Dim entryIndices As New Stack(Of Integer)()

      entryIndices.Push(entryIndex)
      Do While entryIndices.Count
        entryIndex = entryIndices.Pop()
        Yield entryIndex
        If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then
          entryIndices.Push(_entries(entryIndex).NextSiblingEntryIndex)
        End If
        If _entries(entryIndex).FirstChildEntryIndex < -1 Then
          entryIndex = Me.GetLinkedToParentTrieIndex(entryIndex)
        End If
        If _entries(entryIndex).FirstChildEntryIndex > -1 Then
          entryIndices.Push(_entries(entryIndex).FirstChildEntryIndex)
        End If
      Loop
    End Function

    ''' <summary>
    ''' Breadth-first traversal. Each queue element is the head of a sibling list, so a whole list
    ''' is yielded per dequeue. The child lists found meanwhile form the next level. Linked entries
    ''' contribute their target's children.
    ''' </summary>
    Private Iterator Function GetDescendantsTraverse(ByVal entryIndex As Integer) As IEnumerable(Of Integer)
      Dim currentLevel As New Queue(Of Integer)()

      currentLevel.Enqueue(entryIndex)
      Do While currentLevel.Count
        Dim nextLevel As New Queue(Of Integer)()

        Do
          entryIndex = currentLevel.Dequeue()
          Do While entryIndex > -1
            Yield entryIndex
            If _entries(entryIndex).FirstChildEntryIndex < -1 Then
              Dim linkedToTrieIndex As Integer = Me.GetLinkedToParentTrieIndex(entryIndex)

              If _entries(linkedToTrieIndex).FirstChildEntryIndex > -1 Then
                nextLevel.Enqueue(_entries(linkedToTrieIndex).FirstChildEntryIndex)
              End If
            ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then
              nextLevel.Enqueue(_entries(entryIndex).FirstChildEntryIndex)
            End If
            entryIndex = _entries(entryIndex).NextSiblingEntryIndex
          Loop
        Loop While currentLevel.Count
        currentLevel = nextLevel
      Loop
    End Function

    ''' <summary>
    ''' Yields the indices at depth level, where 0 means the top-level entries, by expanding
    ''' sibling-list heads breadth-first. A negative level yields only -1, the root. Levels deeper
    ''' than the trie give nothing, because the queue runs empty.
    ''' </summary>
    Protected Iterator Function GetGeneration(ByVal level As Integer) As IEnumerable(Of Integer)
      If level < 0 Then
        Yield -1
        Return
      End If

      Dim generation As Integer
      Dim trieIndex As Integer = _root.FirstChildEntryIndex
      Dim trieIndices As New Queue(Of Integer)()

      trieIndices.Enqueue(trieIndex)
      Do While trieIndices.Count
        If generation = level Then
          Do
            trieIndex = trieIndices.Dequeue()
            Do While trieIndex <> -1
              Yield trieIndex
              trieIndex = _entries(trieIndex).NextSiblingEntryIndex
            Loop
          Loop While trieIndices.Count
        Else
          Dim nextGeneration As New Queue(Of Integer)()

          Do
            trieIndex = trieIndices.Dequeue()
            Do While trieIndex <> -1
              If _entries(trieIndex).FirstChildEntryIndex < -1 Then
                Dim linkedToTrieIndex As Integer = Me.GetLinkedToParentTrieIndex(trieIndex)

                If _entries(linkedToTrieIndex).FirstChildEntryIndex >= 0 Then
                  nextGeneration.Enqueue(_entries(linkedToTrieIndex).FirstChildEntryIndex)
                End If
              ElseIf _entries(trieIndex).FirstChildEntryIndex > -1 Then
                nextGeneration.Enqueue(_entries(trieIndex).FirstChildEntryIndex)
              End If
              trieIndex = _entries(trieIndex).NextSiblingEntryIndex
            Loop
          Loop While trieIndices.Count
          trieIndices = nextGeneration
          generation += 1
        End If
      Loop
    End Function

    ''' <summary>
    ''' Same level walk, yielding key and value pairs. A negative level yields nothing. Values are
    ''' read from each slot itself, without following full-scope links.
    ''' </summary>
    Protected Iterator Function GetGenerationItems(ByVal level As Integer) As IEnumerable(Of KeyValuePair(Of TKey, TValue))
      If level < 0 Then Return

      Dim generation As Integer
      Dim trieIndex As Integer = _root.FirstChildEntryIndex
      Dim trieIndices As New Queue(Of Integer)()

      trieIndices.Enqueue(trieIndex)
      Do While trieIndices.Count
        If generation = level Then
          Do
            trieIndex = trieIndices.Dequeue()
            Do While trieIndex <> -1
              Yield New KeyValuePair(Of TKey, TValue)(_keys(trieIndex), _values(trieIndex))
              trieIndex = _entries(trieIndex).NextSiblingEntryIndex
            Loop
          Loop While trieIndices.Count
        Else
          Dim nextGeneration As New Queue(Of Integer)()

          Do
            trieIndex = trieIndices.Dequeue()
            Do While trieIndex <> -1
              If _entries(trieIndex).FirstChildEntryIndex < -1 Then
                Dim linkedToTrieIndex As Integer = Me.GetLinkedToParentTrieIndex(trieIndex)

                If _entries(linkedToTrieIndex).FirstChildEntryIndex >= 0 Then
                  nextGeneration.Enqueue(_entries(linkedToTrieIndex).FirstChildEntryIndex)
                End If
              ElseIf _entries(trieIndex).FirstChildEntryIndex > -1 Then
                nextGeneration.Enqueue(_entries(trieIndex).FirstChildEntryIndex)
              End If
              trieIndex = _entries(trieIndex).NextSiblingEntryIndex
            Loop
          Loop While trieIndices.Count
          trieIndices = nextGeneration
          generation += 1
        End If
      Loop
    End Function

    Protected Iterator Function GetGenerationKeys(ByVal level As Integer) As IEnumerable(Of TKey)
      If level < 0 Then Return

      Dim generation As Integer
      Dim trieIndex As Integer = _root.FirstChildEntryIndex
      Dim trieIndices As New Queue(Of Integer)()

      trieIndices.Enqueue(trieIndex)
      Do While trieIndices.Count
        If generation = level Then
          Do
            trieIndex = trieIndices.Dequeue()
            Do While trieIndex <> -1
              Yield _keys(trieIndex)
              trieIndex = _entries(trieIndex).NextSiblingEntryIndex
            Loop
          Loop While trieIndices.Count
        Else
          Dim nextGeneration As New Queue(Of Integer)()

          Do
            trieIndex = trieIndices.Dequeue()
            Do While trieIndex <> -1
              If _entries(trieIndex).FirstChildEntryIndex < -1 Then
                Dim linkedToTrieIndex As Integer = Me.GetLinkedToParentTrieIndex(trieIndex)

                If _entries(linkedToTrieIndex).FirstChildEntryIndex >= 0 Then
                  nextGeneration.Enqueue(_entries(linkedToTrieIndex).FirstChildEntryIndex)
                End If
              ElseIf _entries(trieIndex).FirstChildEntryIndex > -1 Then
                nextGeneration.Enqueue(_entries(trieIndex).FirstChildEntryIndex)
              End If
              trieIndex = _entries(trieIndex).NextSiblingEntryIndex
            Loop
          Loop While trieIndices.Count
          trieIndices = nextGeneration
          generation += 1
        End If
      Loop
    End Function

    Protected Iterator Function GetGenerationValues(ByVal level As Integer) As IEnumerable(Of TValue)
      If level < 0 Then Return

      Dim generation As Integer
      Dim trieIndex As Integer = _root.FirstChildEntryIndex
      Dim trieIndices As New Queue(Of Integer)()

      trieIndices.Enqueue(trieIndex)
      Do While trieIndices.Count
        If generation = level Then
          Do
            trieIndex = trieIndices.Dequeue()
            Do While trieIndex <> -1
              Yield _values(trieIndex)
              trieIndex = _entries(trieIndex).NextSiblingEntryIndex
            Loop
          Loop While trieIndices.Count
        Else
          Dim nextGeneration As New Queue(Of Integer)()

          Do
            trieIndex = trieIndices.Dequeue()
            Do While trieIndex <> -1
              If _entries(trieIndex).FirstChildEntryIndex < -1 Then
                Dim linkedToTrieIndex As Integer = Me.GetLinkedToParentTrieIndex(trieIndex)

                If _entries(linkedToTrieIndex).FirstChildEntryIndex >= 0 Then
                  nextGeneration.Enqueue(_entries(linkedToTrieIndex).FirstChildEntryIndex)
                End If
              ElseIf _entries(trieIndex).FirstChildEntryIndex > -1 Then
                nextGeneration.Enqueue(_entries(trieIndex).FirstChildEntryIndex)
              End If
              trieIndex = _entries(trieIndex).NextSiblingEntryIndex
            Loop
          Loop While trieIndices.Count
          trieIndices = nextGeneration
          generation += 1
        End If
      Loop
    End Function

    ''' <summary>
    ''' Yields the direct children of the link-resolved parent as (hash code, key, value) in sibling
    ''' order.
    ''' </summary>
    Protected Iterator Function GetHashCodeKeyValueTuple(ByVal parentTrieIndex As Integer) As IEnumerable(Of (Integer, TKey, TValue))
      Dim trieIndex As Integer = If(parentTrieIndex < 0,
                                    _root.FirstChildEntryIndex,
                                    If(Me.CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

      Do While trieIndex >= 0
        Yield (_entries(trieIndex).HashCode, _keys(trieIndex), _values(trieIndex))
        trieIndex = _entries(trieIndex).NextSiblingEntryIndex
      Loop
    End Function

    Protected Iterator Function GetItems(ByVal parentTrieIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey, TValue))
      Dim trieIndex As Integer = If(parentTrieIndex < 0,
                                    _root.FirstChildEntryIndex,
                                    If(Me.CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

      Do While trieIndex >= 0
        Yield New KeyValuePair(Of TKey, TValue)(_keys(trieIndex), _values(trieIndex))
        trieIndex = _entries(trieIndex).NextSiblingEntryIndex
      Loop
    End Function

    Protected Shared Iterator Function GetItemsEmpty() As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
    End Function

    ''' <summary>
    ''' Same walk as GetDescendantsPostOrder, also tracking the key path. path starts as the
    ''' starting entry's real path, and depth is its last position. Descending writes the child's
    ''' key at depth + 1, and moving to a sibling overwrites the key at depth. Ascending only lowers
    ''' depth, leaving deeper keys to be overwritten later.
    ''' </summary>
    Private Iterator Function GetItemsPostOrder(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
      Dim parentEntryIndices As New Stack(Of Integer)()
      Dim path As New List(Of TKey)(Me.GetPath(entryIndex))
      Dim depth As Integer = path.Count - 1

      Do
        Do
          If _entries(entryIndex).FirstChildEntryIndex < -1 Then
            Dim linkedToTrieIndex As Integer = Me.GetLinkedToParentTrieIndex(entryIndex)

            If _entries(linkedToTrieIndex).FirstChildEntryIndex > -1 Then
              parentEntryIndices.Push(entryIndex)
              entryIndex = _entries(linkedToTrieIndex).FirstChildEntryIndex
              depth += 1
              If depth = path.Count Then
                path.Add(_keys(entryIndex))
                Continue Do
              End If
              path(depth) = _keys(entryIndex)
              Continue Do
            End If
          End If
          If _entries(entryIndex).FirstChildEntryIndex <= -1 Then Exit Do
          parentEntryIndices.Push(entryIndex)
          entryIndex = _entries(entryIndex).FirstChildEntryIndex
          depth += 1
          If depth = path.Count Then
            path.Add(_keys(entryIndex))
          Else
            path(depth) = _keys(entryIndex)
          End If
        Loop
        Do
          ' Each yield gets a fresh array of the first depth + 1 keys, because path keeps being
          ' overwritten after the caller receives it.
          Dim pathKeys(depth) As TKey

          path.CopyTo(0, pathKeys, 0, depth + 1)
          Yield New KeyValuePair(Of TKey(), TValue)(pathKeys, _values(entryIndex))
          If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then
            entryIndex = _entries(entryIndex).NextSiblingEntryIndex
            path(depth) = _keys(entryIndex)
            Exit Do
          End If
          If parentEntryIndices.Count = 0 Then Return
          entryIndex = parentEntryIndices.Pop()
          depth -= 1
        Loop
      Loop
    End Function

    ''' <summary>
    ''' Pre-order with a stack of (index, depth) pairs. path holds the keys of the current branch
    ''' and is overwritten at each popped depth. This works because an entry is popped only after
    ''' all its ancestors on the branch have been written.
    ''' </summary>
    Private Iterator Function GetItemsPreOrder(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
      Dim pendingEntries As New Stack(Of KeyValuePair(Of Integer, Integer))()
      Dim path As New List(Of TKey)(Me.GetPath(entryIndex))

      pendingEntries.Push(New KeyValuePair(Of Integer, Integer)(entryIndex, path.Count - 1))
      Do While pendingEntries.Count
        Dim pendingEntry As KeyValuePair(Of Integer, Integer) = pendingEntries.Pop()
        Dim depth As Integer = pendingEntry.Value
        Dim pathKeys(depth) As TKey

        entryIndex = pendingEntry.Key
        If depth = path.Count Then
          path.Add(_keys(entryIndex))
        Else
          path(depth) = _keys(entryIndex)
        End If
        path.CopyTo(0, pathKeys, 0, depth + 1)
        Yield New KeyValuePair(Of TKey(), TValue)(pathKeys, _values(entryIndex))
        If _entries(entryIndex).NextSiblingEntryIndex <> -1 Then
          pendingEntries.Push(New KeyValuePair(Of Integer, Integer)(_entries(entryIndex).NextSiblingEntryIndex, depth))
        End If
        If _entries(entryIndex).FirstChildEntryIndex < -1 Then
          entryIndex = Me.GetLinkedToParentTrieIndex(entryIndex)
        End If
        If _entries(entryIndex).FirstChildEntryIndex > -1 Then
          pendingEntries.Push(New KeyValuePair(Of Integer, Integer)(_entries(entryIndex).FirstChildEntryIndex, depth + 1))
        End If
      Loop
    End Function

    ''' <summary>
    ''' Breadth-first, like GetDescendantsTraverse. Each path is rebuilt with GetPath, so an entry
    ''' reached through a link reports its own location rather than a path through the linking
    ''' entry.
    ''' </summary>
    Private Iterator Function GetItemsTraverse(ByVal entryIndex As Integer) As IEnumerable(Of KeyValuePair(Of TKey(), TValue))
      Dim currentLevel As New Queue(Of Integer)()

      currentLevel.Enqueue(entryIndex)
      Do While currentLevel.Count
        Dim nextLevel As New Queue(Of Integer)()

        Do
          entryIndex = currentLevel.Dequeue()
          Do While entryIndex > -1
            Yield New KeyValuePair(Of TKey(), TValue)(Me.GetPath(entryIndex), _values(entryIndex))
            If _entries(entryIndex).FirstChildEntryIndex < -1 Then
              Dim linkedToTrieIndex As Integer = Me.GetLinkedToParentTrieIndex(entryIndex)

              If _entries(linkedToTrieIndex).FirstChildEntryIndex > -1 Then
                nextLevel.Enqueue(_entries(linkedToTrieIndex).FirstChildEntryIndex)
              End If
            ElseIf _entries(entryIndex).FirstChildEntryIndex > -1 Then
              nextLevel.Enqueue(_entries(entryIndex).FirstChildEntryIndex)
            End If
            entryIndex = _entries(entryIndex).NextSiblingEntryIndex
          Loop
        Loop While currentLevel.Count
        currentLevel = nextLevel
      Loop
    End Function

    Protected Iterator Function GetKeys(ByVal parentTrieIndex As Integer) As IEnumerable(Of TKey)
      Dim trieIndex As Integer = If(parentTrieIndex < 0,
                                    _root.FirstChildEntryIndex,
                                    If(Me.CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

      Do While trieIndex >= 0
        Yield _keys(trieIndex)
        trieIndex = _entries(trieIndex).NextSiblingEntryIndex
      Loop
    End Function

    Protected Iterator Function GetValues(ByVal parentTrieIndex As Integer) As IEnumerable(Of TValue)
      Dim trieIndex As Integer = If(parentTrieIndex < 0,
                                    _root.FirstChildEntryIndex,
                                    If(Me.CheckParentTrieIndex(parentTrieIndex), _entries(parentTrieIndex).FirstChildEntryIndex, -1))

      Do While trieIndex >= 0
        Yield _values(trieIndex)
        trieIndex = _entries(trieIndex).NextSiblingEntryIndex
      Loop
    End Function

#End Region

#Region "private Methods"

    ''' <summary>
    ''' Reads a length prefix and then the graph that follows it, as written by Serialize.
    ''' </summary>
    Protected Shared Function Deserialize(ByVal ms As MemoryStream) As Object
      Return Deserialize(ms, ReadInteger(ms))
    End Function
    ''' <summary>
    ''' Writes a length-prefixed BinaryFormatter graph: a 4-byte 0 placeholder, then the graph, then
    ''' the real length patched into the placeholder. A Nothing graph leaves just the 0, which
    ''' Deserialize reads back as Nothing.
    ''' </summary>
    Protected Shared Sub Serialize(ByVal ms As System.IO.MemoryStream,
    ByVal graph As Object)
      Dim msStartPos As Long = ms.Position
      Dim locked As Boolean

      Try
        WriteInteger(ms, 0)
        If graph IsNot Nothing Then
          Monitor.TryEnter(_bf, locked)
          Dim fmt As BinaryFormatter = If(locked, _bf, New BinaryFormatter())
          fmt.Serialize(ms, graph)

          ' Example: a placeholder at 10 followed by a 50-byte graph ends at 64. After the swap
          ' the stream is back at 10, the written length is 64 - 10 - 4 = 50, and the position
          ' returns to 64 for the next field.
          Swap(msStartPos, ms.Position)
          WriteInteger(ms, CInt(msStartPos - ms.Position - _sizeOfInteger))
          ms.Position = msStartPos
        End If
      Finally
        If locked Then Monitor.Exit(_bf)
      End Try
    End Sub
    ''' <summary>
    ''' Reads one graph of length bytes; a length of 0 returns Nothing without touching the stream.
    ''' The shared formatter is used when free, otherwise a new one with the same binder type.
    ''' </summary>
    Protected Shared Function Deserialize(ByVal ms As MemoryStream,
    ByVal length As Integer) As Object
      Dim locked As Boolean

      If length <> 0 Then
        Dim netStreamPosition As Long = ms.Position + length

        Try
          Monitor.TryEnter(_bf, locked)

          Dim fmt As BinaryFormatter = If(locked, _bf, New BinaryFormatter() With {.Binder = New TrieTypeBinder(Of TKey, TValue)()})

          ' MaxLength caps reads at the end of this segment, so the formatter cannot consume the
          ' next field. The cap is skipped when the segment ends with the stream anyway, and
          ' Finally always removes it.
          If netStreamPosition < ms.Length Then ms.MaxLength = netStreamPosition
          Return fmt.Deserialize(ms)

        Finally
          ms.MaxLength = Nothing
          If locked Then
            Monitor.Exit(_bf)
          End If
        End Try
      End If
    End Function
    ''' <summary>
    ''' Reads a raw byte array as written by SerializeArray(ms, bytes): a length, then that many
    ''' bytes. A length of 0 returns Nothing.
    ''' </summary>
    Protected Shared Function DeserializeArray(ByVal ms As MemoryStream) As Byte()
      Dim length As Integer = ReadInteger(ms)

      If length Then
        Dim retVal(length - 1) As Byte

        ms.Read(retVal,
                0,
                length)
        Return retVal
      End If
    End Function
    ''' <summary>
    ''' Reads the original array length, then a serialized array that may hold only the used prefix,
    ''' and pads it back to the original length. Example: seven slots with four used come back as
    ''' seven elements, the last three default.
    ''' </summary>
    Protected Shared Function DeserializeArray(Of T)(ByVal ms As MemoryStream) As T()
      Dim length As Integer = ReadInteger(ms)

      If length Then
        Dim elementValues() As T = CType(Deserialize(ms), T())

        If elementValues.Length < length Then
          Dim temp() As T = elementValues

          ReDim elementValues(length - 1)
          Array.Copy(temp,
                    elementValues,
                    temp.Length)
        End If
        Return elementValues
      End If
    End Function
    ''' <summary>
    ''' Same, but the padding of a structure array is filled with initValue in every byte before the
    ''' deserialized prefix is copied over it.
    ''' </summary>
    Protected Shared Function DeserializeArray(Of T As Structure)(ByVal ms As MemoryStream,
    ByVal initValue As Byte) As T()
      Dim length As Integer = ReadInteger(ms)

      If length Then
        Dim elementValues() As T = CType(Deserialize(ms), T())

        If elementValues.Length < length Then
          Dim temp() As T = elementValues

          ReDim elementValues(length - 1)
          CommonFunctions.MemSet(elementValues,
                                 initValue)
          Array.Copy(temp,
                    elementValues,
                    temp.Length)
        End If
        Return elementValues
      End If
    End Function
    ''' <summary>
    ''' Reads [capacity][count][count bytes] as written by SerializeArrayBuffer for bytes. The
    ''' buffer is allocated at full capacity, optionally pre-filled with initValue, and only count
    ''' bytes are read into it. A capacity of 0 returns the default structure.
    ''' </summary>
    Protected Shared Function DeserializeArrayBuffer(ByVal ms As MemoryStream,
               Optional ByVal initValue As Byte? = Nothing) As ArrayBufferStruct(Of Byte)
      Dim length As Integer = ReadInteger(ms)

      If length Then
        Dim items(length - 1) As Byte
        Dim count As Integer = ReadInteger(ms)

        If initValue IsNot Nothing Then CommonFunctions.MemSet(items,
                                                               initValue.Value)

        ms.Read(items, 0, count)

        Return New ArrayBufferStruct(Of Byte)() With {.Count = count,
                                                      .Items = items}
      End If
    End Function
    ''' <summary>
    ''' Count is the length of the stored graph, which holds only the used items. Items is padded
    ''' back to the written capacity.
    ''' </summary>
    Protected Shared Function DeserializeArrayBuffer(Of T)(ByVal ms As MemoryStream) As ArrayBufferStruct(Of T)
      Dim length As Integer = ReadInteger(ms)

      If length Then
        Dim objects() As T = DirectCast(Deserialize(ms), T())
        Dim count As Integer = objects.Length

        If count < length Then
          Dim temp() As T = objects

          ReDim objects(length - 1)
          Array.Copy(temp,
                     objects,
                     count)
        End If

        Return New ArrayBufferStruct(Of T)() With {.Count = count,
                                                   .Items = objects}
      End If
    End Function
    Protected Shared Function DeserializeArrayBuffer(Of T As Structure)(ByVal ms As MemoryStream,
    ByVal initValue As Byte) As ArrayBufferStruct(Of T)
      Dim length As Integer = ReadInteger(ms)

      If length Then
        Dim objects() As T = DirectCast(Deserialize(ms), T())
        Dim count As Integer = objects.Length

        If count < length Then
          Dim temp() As T = objects

          ReDim objects(length - 1)
          CommonFunctions.MemSet(objects,
                                 initValue)
          Array.Copy(temp,
                     objects,
                     count)
        End If

        Return New ArrayBufferStruct(Of T)() With {.Count = count,
                                                   .Items = objects}
      End If
    End Function
    ''' <summary>
    ''' Reads [length][count] and then a byte array copied as raw memory into length structures.
    ''' Both integers are read even when length is 0, keeping the position in step with
    ''' SerializeBlittable.
    ''' </summary>
    Protected Shared Function DeserializeBlittable(Of TBlittable As Structure)(ByVal ms As MemoryStream) As ArrayBufferStruct(Of TBlittable)
      Dim length As Integer = ReadInteger(ms)
      Dim count As Integer = ReadInteger(ms)

      If length Then
        Dim elementValues(length - 1) As TBlittable
        Dim blittables() As Byte = DeserializeArray(ms)

        If blittables IsNot Nothing Then
          CommonFunctions.memcpy(elementValues,
                                 blittables,
                                 blittables.Length)
        End If

        Return New ArrayBufferStruct(Of TBlittable)() With {.Count = count,
                                                            .Items = elementValues}
      End If
    End Function
    ''' <summary>
    ''' Writes min(length, size) and that many bytes, or a single 0 when either is 0.
    ''' </summary>
    Protected Shared Sub SerializeArray(ByVal ms As System.IO.MemoryStream,
    ByVal graph() As Byte,
    ByVal length As Integer)
      Dim size As Integer = If(graph Is Nothing, 0, graph.Length)

      If length AndAlso size Then
        WriteInteger(ms, Math.Min(length, size))
        ms.Write(graph, 0, Math.Min(length, size))
        Return
      End If
      WriteInteger(ms, 0)
    End Sub
    Protected Shared Sub SerializeArray(ByVal ms As System.IO.MemoryStream,
    ByVal graph() As Byte)
      Dim length As Integer = If(graph Is Nothing, 0, graph.Length)

      WriteInteger(ms, length)

      If length Then ms.Write(graph, 0, length)
    End Sub
    ''' <summary>
    ''' Writes the full array length, then a length-prefixed graph of only the first length
    ''' elements. DeserializeArray(Of T) can then restore the full-size array while only the used
    ''' part is stored.
    ''' </summary>
    Protected Shared Sub SerializeArray(Of T)(ByVal ms As System.IO.MemoryStream,
    ByVal graph() As T,
    ByVal length As Integer)
      Dim size As Integer = If(graph Is Nothing, 0, graph.Length)

      If length AndAlso size Then
        WriteInteger(ms, size)
        If size > length Then
          Dim temp(length - 1) As T

          Array.Copy(graph,
                    temp,
                    length)
          graph = temp
        End If
        Serialize(ms,
                  graph)
        Return
      End If
      WriteInteger(ms, 0)
    End Sub
    ''' <summary>
    ''' Layout [capacity][count][count bytes], with count clipped to the capacity. An empty buffer
    ''' writes only the 0.
    ''' </summary>
    Protected Shared Sub SerializeArrayBuffer(ByVal ms As System.IO.MemoryStream,
    ByVal buffer As ArrayBufferStruct(Of Byte))
      Dim size As Integer = If(buffer.Items Is Nothing, 0, buffer.Items.Length)

      WriteInteger(ms, size)
      If size Then
        Dim count As Integer = Math.Min(buffer.Count, size)

        WriteInteger(ms, count)
        ms.Write(buffer.Items, 0, count)
      End If
    End Sub
    Protected Shared Sub SerializeArrayBuffer(Of T)(ByVal ms As System.IO.MemoryStream,
    ByVal buffer As ArrayBufferStruct(Of T))
      SerializeArray(Of T)(ms, buffer.Items, buffer.Count)
    End Sub
    ''' <summary>
    ''' Writes [length][count]. For a non-empty buffer it adds the first count structures converted
    ''' to a byte array. When count equals length, the whole array is converted without a copy.
    ''' </summary>
    Protected Shared Sub SerializeBlittable(Of TBlittable As Structure)(ByVal ms As System.IO.MemoryStream,
    ByVal buffer As ArrayBufferStruct(Of TBlittable))
      Dim length As Integer = If(buffer.Items Is Nothing, 0, buffer.Items.Length)
      Dim count As Integer = buffer.Count

      WriteInteger(ms, length)
      WriteInteger(ms, count)

      If length Then
        If count = length Then
          SerializeArray(ms,
                         CommonFunctions.MemConvert(Of TBlittable)(buffer.Items))
        Else
          Dim items(count - 1) As TBlittable

          Array.Copy(buffer.Items, items, count)

          SerializeArray(ms,
                         CommonFunctions.MemConvert(Of TBlittable)(items))
        End If
      End If
    End Sub
    ''' <summary>
    ''' Peeks at the next 4-byte integer without moving the stream, copying it as raw memory. Any
    ''' error yields 0.
    ''' </summary>
    Protected Shared Function GetBufferSize(ByVal ms As System.IO.MemoryStream) As Integer
      Dim startPosition As Integer = CInt(ms.Position)

      Try
        Dim bytes(_sizeOfInteger - 1) As Byte
        Dim values(0) As Integer

        ms.Read(bytes, 0, _sizeOfInteger)
        CommonFunctions.memcpy(values, bytes, _sizeOfInteger)
        Return values(0)

      Catch ex As Exception

        Return 0

      Finally
        ms.Position() = startPosition
      End Try
    End Function
    ''' <summary>
    ''' Assembles a little-endian Integer one byte at a time. ReadByte returns -1 at the end of the
    ''' stream or at the MaxLength cap, and the mask turns that into &amp;HFF. Four missing bytes
    ''' therefore read as -1.
    ''' </summary>
    Protected Shared Function ReadInteger(ByVal ms As System.IO.MemoryStream) As Integer
      Dim retVal, bitPos As Integer
      Try
        Dim size As Integer

        size = _sizeOfInteger
        For index As Integer = 1 To size
          retVal = retVal Or ((ms.ReadByte() And &HFF) << bitPos)
          bitPos += 8
        Next
        Return retVal

      Catch ex As Exception
        Return 0
      End Try
    End Function
    ''' <summary>
    ''' Writes the low byte first, so 258 becomes 02 01 00 00, matching ReadInteger.
    ''' </summary>
    Protected Shared Sub WriteInteger(ByVal ms As System.IO.MemoryStream,
    ByVal value As Integer)
      Dim bufferSize As Integer = _sizeOfInteger - 1
      Dim bytes(bufferSize) As Byte

      For index As Integer = 0 To bufferSize
        bytes(index) = CByte(value And &HFF)
        value >>= 8
      Next
      ms.Write(bytes,
                   0,
                   _sizeOfInteger)
    End Sub

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Function GetPreviousEntryIndex(ByVal bucketIndex As Integer,
    ByVal entryIndex As Integer) As Integer
      If _entries IsNot Nothing Then
        Dim index As Integer = _buckets(bucketIndex)
        Dim previousIndex As Integer = -1

        Do While index <> -1
          If index = entryIndex Then Return previousIndex
          previousIndex = index
          index = _entries(previousIndex).NextEntryIndex
        Loop
      End If
      Return -1
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Function IsAncestor(ByVal ancestorTrieIndex As Integer,
    ByVal trieIndex As Integer) As Boolean
      Do While trieIndex > -1
        trieIndex = _entries(trieIndex).ParentEntryIndex
        If trieIndex = ancestorTrieIndex Then Return True
      Loop
      Return False
    End Function

    ''' <summary>
    ''' Reads the content-type integer that StreamOutCore writes first. An unrestricted stream
    ''' replaces the whole trie, so the current contents are cleared first. The nested MemoryStream
    ''' type is used so that Deserialize can cap its reads.
    ''' </summary>
    Protected Sub StreamIn(ByVal data() As Byte)
      Using ms As New MemoryStream(data)
        ms.Position = 0
        Dim contentType As enumContentType = CType(ReadInteger(ms), enumContentType)
        If (contentType And enumContentType.unrestricted) = enumContentType.unrestricted Then
          Me.Clear()
        End If
        StreamInCore(ms,
                     contentType)
      End Using
    End Sub

    ''' <summary>
    ''' Reads the sections in the order StreamOutCore writes them. Metadata restores counters, the
    ''' root, entries and keys, then rebuilds hashes and buckets. Data restores values and the root
    ''' value.
    ''' </summary>
    Protected Overridable Sub StreamInCore(ByVal ms As MemoryStream,
                                           ByVal contentType As enumContentType)

      If (contentType And enumContentType.metadata) = enumContentType.metadata Then
        Dim byteValues() As Byte = DeserializeArray(ms)
        Dim intValues(6) As Integer
        Dim rootEntries(0) As Entry
        ' Metadata blob layout: seven integers, then the root entry, then the used entries as raw
        ' memory. The integers are the used slot count, array length, _count, _freeEntries,
        ' _linkToCount, _minBucketsIndex and _nextFreeEntryIndex.
        Dim bufferSize As Integer = 7 * _sizeOfInteger
        Dim entriesLength As Integer

        CommonFunctions.memcpy(intValues,
                               byteValues,
                               bufferSize)
        Dim entriesCount As Integer = intValues(0)
        entriesLength = intValues(1)
        _count = intValues(2)
        _freeEntries = intValues(3)
        _linkToCount = intValues(4)
        _minBucketsIndex = intValues(5)
        _nextFreeEntryIndex = intValues(6)
        CommonFunctions.memcpy(rootEntries,
                               0,
                               byteValues,
                               bufferSize,
                               _sizeOfEntry)
        bufferSize += _sizeOfEntry
        _root = rootEntries(0)

        ' Buckets are not stored. They are reset to -1 here and rebuilt below from each live
        ' entry, after the hash codes are refreshed.
        If Not entriesLength = Nothing Then
          ReDim _buckets(entriesLength - 1)
          CommonFunctions.MemSet(_buckets, &HFF)
          ReDim _entries(entriesLength - 1)
          If Not entriesCount = Nothing Then
            CommonFunctions.memcpy(_entries,
                                   0,
                                   byteValues,
                                   bufferSize,
                                   entriesCount * _sizeOfEntry)
          End If
        End If

        _keys = DeserializeArray(Of TKey)(ms)
        If _keys Is Nothing AndAlso entriesLength <> 0 Then _keys = New TKey(entriesLength - 1) {}
        _defaultValue = CType(Deserialize(ms), TValue)

        ' update hashCodes
        If Not entriesCount = Nothing Then
          ' Stored hash codes are kept for primitive key types, and for String keys when the
          ' writer had the same process bitness. Other key types are rehashed, since their hash
          ' codes need not carry over to another process. Nothing keys keep the fixed null hash.
          If Not GetType(TKey).IsPrimitive Then
            If (contentType And enumContentType.is64BitProcess) = enumContentType.is64BitProcess <> Environment.Is64BitProcess OrElse
               GetType(TKey) IsNot GetType(String) Then
              For index As Integer = 0 To entriesCount - 1
                If _keys(index) IsNot Nothing Then
                  _entries(index).HashCode = GetHashCode(_keys(index), _comparer)
                End If
              Next
            End If
          End If
          ' Rebuilds every bucket chain. Freed slots are skipped, so their free-list links stay
          ' intact.
          For i As Integer = 0 To entriesCount - 1
            If CheckTrieIndex(i) Then UpdateEntry(i, entriesLength)
          Next
        End If
      End If

      If (contentType And enumContentType.data) = enumContentType.data Then
        _values = DeserializeArray(Of TValue)(ms)
        If _values Is Nothing AndAlso _entries IsNot Nothing Then _values = New TValue(_entries.Length - 1) {}
        _rootValue = CType(Deserialize(ms), TValue)
      End If

      ' After a partial stream the values array may differ in length from the keys array, so
      ' AdjustContents aligns them.
      If Not (contentType And enumContentType.unrestricted) = enumContentType.unrestricted Then
        AdjustContents()
      End If
    End Sub

    Protected Function StreamOut(ByVal contentType As enumContentType) As Byte()
      Using ms As New System.IO.MemoryStream
        Me.StreamOutCore(ms,
                         contentType)
        ms.Position = 0
        Return ms.ToArray
      End Using
    End Function

    ''' <summary>
    ''' Writes the content-type integer, then the metadata section (blob, used prefix of _keys,
    ''' _defaultValue) and the data section (used prefix of _values, _rootValue). Each section is
    ''' written only when requested, in the framing StreamInCore expects.
    ''' </summary>
    Protected Overridable Sub StreamOutCore(ByVal ms As System.IO.MemoryStream,
                                            ByVal contentType As enumContentType)
      Dim entriesLength As Integer = If(_entries Is Nothing, 0, _entries.Length)
      ' Used slots are the prefix 0 to _count + _freeEntries - 1, so only that prefix is written.
      ' Freed slots are included, keeping the free list valid after reading.
      Dim entriesCount As Integer = If(entriesLength, _count + _freeEntries, 0)

      ' Keeps the low 24 bits of the requested type and records the writer's environment in two
      ' higher bits: &H2000000 for a 64-bit process and &H1000000 for a 64-bit operating system.
      contentType = CType((contentType And &HFFFFFF) Or (If(Environment.Is64BitProcess, &H2000000, 0)) Or (If(Environment.Is64BitOperatingSystem, &H1000000, 0)), enumContentType)
      WriteInteger(ms,
                   CInt(contentType))

      If (contentType And enumContentType.metadata) = enumContentType.metadata Then
        Dim byteValues() As Byte
        Dim bufferSize As Integer = 7 * _sizeOfInteger
        ' Example: three used slots need 28 + 4 × _sizeOfEntry bytes, for the seven integers plus
        ' the root and three entries.
        Dim totalSize As Integer = bufferSize + ((entriesCount + 1) * _sizeOfEntry)
        Dim intValues() As Integer = {entriesCount,
                                      entriesLength,
                                      _count,
                                      _freeEntries,
                                      _linkToCount,
                                      _minBucketsIndex,
                                      _nextFreeEntryIndex}

        ReDim byteValues(totalSize - 1)

        CommonFunctions.memcpy(byteValues,
                               intValues,
                               bufferSize)
        CommonFunctions.memcpy(byteValues,
                               bufferSize,
                               New Entry() {_root},
                               0,
                               _sizeOfEntry)
        bufferSize += _sizeOfEntry

        If entriesCount Then CommonFunctions.memcpy(byteValues,
                                                    bufferSize,
                                                    _entries,
                                                    0,
                                                    entriesCount * _sizeOfEntry)
        SerializeArray(ms,
                       byteValues)

        ' Writes the full length of the key array but serializes only the used prefix, which
        ' StreamInCore pads back.
        SerializeArray(ms,
                       _keys,
                       entriesCount)
        Serialize(ms,
                  _defaultValue)
      End If

      If (contentType And enumContentType.data) = enumContentType.data Then
        SerializeArray(ms,
                       _values,
                       entriesCount)
        Serialize(ms,
                  _rootValue)
      End If
    End Sub

    ''' <summary>
    ''' Rekeys an entry in place. It leaves its old bucket chain, takes the new hash and key, and
    ''' heads the new chain, keeping its index, siblings and children. parentTrieIndex must be the
    ''' entry's real parent, since both buckets are computed from it.
    ''' </summary>
    Private Sub TranscodeCore(ByVal parentTrieIndex As Integer,
    ByVal newKey As TKey,
    ByVal entryIndex As Integer)
      Dim hashCode As Integer = _entries(entryIndex).HashCode
      Dim bucketIndex As Integer = GetBucketIndex(hashCode,
                                                  parentTrieIndex,
                                                  _entries.Length)

      Free(entryIndex,
           bucketIndex,
           False)
      hashCode = GetHashCode(newKey,
                             _comparer)
      bucketIndex = GetBucketIndex(hashCode,
                                   parentTrieIndex,
                                   _entries.Length)
      _entries(entryIndex).HashCode = hashCode
      _keys(entryIndex) = newKey
      _entries(entryIndex).NextEntryIndex = _buckets(bucketIndex)
      _buckets(bucketIndex) = entryIndex
    End Sub

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Sub UpdateEntry(ByVal entryIndex As Integer,
    ByVal length As Integer)
      Dim bucketIndex As Integer = GetBucketIndex(_entries(entryIndex).HashCode,
                                                  _entries(entryIndex).ParentEntryIndex,
                                                  length)

      _entries(entryIndex).NextEntryIndex = _buckets(bucketIndex)
      _buckets(bucketIndex) = entryIndex
    End Sub

#End Region

  End Class

End Namespace
