Imports System.Collections.Generic

Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Common.Enums
Imports ObroFen.Common.Generic
Imports ObroFen.Common.SystemHelper

Namespace Collections.Generic.Caching
   ''' <summary>
   ''' Provides a virtual radix tree-structure as storage- and access-mechanism for value arrays.
   ''' In the context of generic parameters the key type defines the data type-independent key value distinct components. For example, a string-key consist in focus of object orientation of parentless string-values distinct characters. These are generated from the string-key value by actual key decomposition and are stored in nodes of the cache tree.
   ''' </summary>
   ''' <typeparam name="TKey">Specifies the base type for the value-array keys.</typeparam>
   ''' <typeparam name="TValue">Specifies the type of value to be stored.</typeparam>
   ''' <remarks>Has been modeled after .NET-Framework's Dictionary.</remarks>
   Public Class Cache(Of TKey, TValue)

      ''' <summary>
      ''' Represent a new-Operator call for the entry type with the default hashcode value for empty data fields.
      ''' </summary>
      Protected Structure Entry

         ''' <summary>
         ''' Represent a new-Operator call for the entry type with the default hashcode value for empty data fields. This object serves to free memory register from collected garbage.
         ''' </summary>
         Public Shared ReadOnly Empty As Entry

         ''' <summary>
         ''' Defines the hash code of the value array key or 0 (init.).
         ''' </summary>
         ''' <remarks>Assigned value can be neagtive.</remarks>
         Public HashCode As Integer

         ''' <summary>
         ''' Defines the index of the next cache entry in a bucket(the next entry in case of a hash collision) due to the hash code analysis, or the register entry's next free entry index minus 2.
         ''' </summary>
         Public NextEntryIndex As Integer

         ''' <summary>
         ''' Defines the parent entry's atomic value's trie index.
         ''' </summary>
         Public ReadOnly ParentEntryIndex As Integer

         ''' <summary>
         ''' Defines the index value of the very first assigend child entry atomic value data structure.
         ''' </summary>
         Public FirstChildEntryIndex As Integer

         ''' <summary>
         ''' Assigned data:
         ''' - Defines the index of the index value of the very last assigend child entry atomic value data structure, as long as new child entries will be appended.
         ''' - Defines customized data as long as the cache entry definitely belongs to the first key value hierachy level. Customized data is stored using the four last bits of this field as follows: ....1xxx, ....01xx, ....001x, ....0001, ....0000.
         ''' </summary>
         Public Register As Integer

         ''' <summary>
         ''' Defines the index value of the previous nearest related sibling entry atomic value data structure.
         ''' </summary>
         Public PreviousSiblingEntryIndex As Integer

         ''' <summary>
         ''' Defines the index value of the next nearest related sibling entry atomic value data structure.
         ''' </summary>
         Public NextSiblingEntryIndex As Integer

         ''' <summary>
         ''' Describes the value array key's atomic key value. Hereby, the atomic key value's data type has been defined by TKey.
         ''' </summary>
         Public Key As TKey

         ''' <summary>
         ''' Describes the value array key's lifetime info structure at runtime.
         ''' </summary>
         Public LTI As ObroFen.Common.LifetimeInfo

         ''' <summary>
         ''' Defines the value data which is assigned to the value array key composed of distinct key parts.
         ''' </summary>
         Public Value As TValue

   #Region "Constructors and Destructors"
         ''' <summary>
         ''' Creates a new register instance with modified hascode value field and next entry index field.
         ''' </summary>
         ''' <param name="nextEntryIndex"> Is supposed to be the current free entry index value.</param>
         Public Sub New(nextEntryIndex As Integer)
            ' Builds a free-list cell. Only NextEntryIndex is set, to the previous head of the
            ' free list. ParentEntryIndex and FirstChildEntryIndex stay 0, which CheckTrieIndex
            ' reads as not live.
            Me.NextEntryIndex = nextEntryIndex
         End Sub

         ''' <summary>
         ''' Creates a new value cacheable atomic value, or entry.
         ''' </summary>
         ''' <param name="cache">Is supposed to be the entry's cache context object.</param>
         ''' <param name="parentEntryIndex">Is supposed to be the parent entry's entry index value.</param>
         ''' <param name="entryIndex">Is supposed to be the entry's index value. This value can be either a free entry index value or the tree's count value.</param>
         ''' <param name="hashCode">Is supposed to be the key's hash code value.</param>
         ''' <param name="key">Is supposed to be the key's atomic key value.</param>
         ''' <param name="value">Is supposed to be the value's default value.</param>
         ''' <param name="nextEntryIndex">Is supposed to be the next registered entry's index value in the current hash code's bucket due to the radix, or hash collision. The assigned value can be -1, in case of no next entry has been found.</param>
         Public Sub New(cache As Cache(Of TKey, TValue), parentEntryIndex As Integer, entryIndex As Integer, hashCode As Integer, key As TKey, value As TValue, nextEntryIndex As Integer)
            Me.HashCode = hashCode
            Me.Key = key
            Me.Value = value
            Me.NextEntryIndex = nextEntryIndex
            Me.ParentEntryIndex = parentEntryIndex
            ' New entries have no children and are always appended last, so both links start at
            ' -1.
            Me.FirstChildEntryIndex = -1
            Me.NextSiblingEntryIndex = -1
            ' Parent -1 means the implicit root, whose child links live in cache._root rather than
            ' in _entries.
            If parentEntryIndex = -1 Then

               If cache._root.FirstChildEntryIndex = -1 Then
                  cache._root.FirstChildEntryIndex = entryIndex

                  Me.PreviousSiblingEntryIndex = -1

               Else
                  ' The former last child becomes this entry's previous sibling. It is read from
                  ' the low 28 bits of Register before the assignment below overwrites them.
                  Me.PreviousSiblingEntryIndex = cache._root.Register And ciLastChildEntryIndexMask

               End If

               ' Keeps the four custom-data bits and stores this entry in the low 28 bits as the
               ' new last child. And binds tighter than Or, so e.g. Register 0x30000005 with
               ' entryIndex 9 becomes 0x30000009.
               cache._root.Register = cache._root.Register And ciCustomDataMask Or entryIndex And ciLastChildEntryIndexMask
            Else

               ' The parent is changed in place in cache._entries while this new struct is not yet
               ' stored, so the caller has to store it at entryIndex right away, as IndexOfCore
               ' does.
               If cache._entries(parentEntryIndex).FirstChildEntryIndex = -1 Then
                  cache._entries(parentEntryIndex).FirstChildEntryIndex = entryIndex
                  Me.PreviousSiblingEntryIndex = -1
               Else
                  Me.PreviousSiblingEntryIndex = cache._entries(parentEntryIndex).Register And ciLastChildEntryIndexMask
               End If

               cache._entries(parentEntryIndex).Register = cache._entries(parentEntryIndex).Register And ciCustomDataMask Or entryIndex And ciLastChildEntryIndexMask
            End If

            ' Closes the forward link from the former last child; without it, sibling walks would
            ' stop before this entry.
            If Me.PreviousSiblingEntryIndex <> -1 Then
               cache._entries(Me.PreviousSiblingEntryIndex).NextSiblingEntryIndex = entryIndex
            End If
         End Sub

         ''' <summary>
         ''' Only the last-child part of Register is filled here; its custom-data bits start at 0
         ''' and the sibling links are not set.
         ''' </summary>
         Private Sub New(hashCode As Integer, nextEntryIndex As Integer, key As TKey, value As TValue, parentEntryIndex As Integer, firstChildEntryIndex As Integer, lastChildEntryIndex As Integer)
            Me.HashCode = hashCode
            Me.NextEntryIndex = nextEntryIndex
            Me.Key = key
            Me.Value = value
            Me.ParentEntryIndex = parentEntryIndex
            Me.FirstChildEntryIndex = firstChildEntryIndex
            Me.Register = lastChildEntryIndex And ciLastChildEntryIndexMask
         End Sub
   #End Region

   #Region "Methods"
         ''' <summary>
         ''' Returns the entry's atomic key-value pair as key-value object.
         ''' </summary>
         ''' <returns>A key-value pair structure object.</returns>
         Public Function ToKeyValuePair() As KeyValuePair(Of TKey, TValue)
            Return New KeyValuePair(Of TKey, TValue)(Key, Value)
         End Function

         Public Overrides Function ToString() As String
            ' If(CObj(...), "Null") prints "Null" for a Nothing key or value.
            Return String.Concat("Parent: ", ParentEntryIndex, ", HashCode: ", HashCode, ", Key: ", If(CObj(Key), "Null"), ", Value: ", If(CObj(Value), "Null"), ", Next: ", NextEntryIndex)
         End Function
   #End Region

      End Structure

   #Region "Private Constant Fields"
      ''' <summary>
      ''' Defines the custom data mask of the register field.
      ''' </summary>
      Protected Const ciCustomDataMask As Integer = -268435456

      ''' <summary>
      ''' Defines the last child entry node trie index mask.
      ''' </summary>
      Protected Const ciLastChildEntryIndexMask As Integer = 268435455

      ''' <summary>
      ''' Spreads the key hash before GetBucketIndex adds the parent index, so one key under
      ''' different parents tends to land in different buckets. Its product with an unsigned 32-bit
      ''' hash stays within Long.
      ''' </summary>
      Protected Const clPreHashCodeMultiplier As Long = 718678369

      ''' <summary>
      ''' Represents the hash code of a null key.
      ''' </summary>
      Protected Const _nullHashCode As Integer = 371857150
   #End Region

   #Region "Private Fields"
      ''' <summary>
      ''' Number of live entries. While the free list is empty, the live entries fill slots 0 to
      ''' _count - 1, which IndexOfCore and Resize rely on.
      ''' </summary>
      Protected _count As Integer = 0

      ''' <summary>
      ''' Points to the current leasetime value.
      ''' </summary>
      Private ReadOnly _leaseTime As TimeSpan

      ''' <summary>
      ''' Specifies the cache LTI-Type to use.
      ''' </summary>
      ''' <remarks>1 = lease time, 2 = maximum number of entries, 3 = lease time and maximum number of entries</remarks>
      Private ReadOnly _ltiType As Integer

      ''' <summary>
      ''' Limit on observed entries in modes 2 and 3. It stays 0 in mode 1, which returns before the
      ''' eviction check.
      ''' </summary>
      Protected ReadOnly _maxEntries As Integer
      ''' <summary>
      ''' Number of entries in the age chain; raised in CreateLifetimeInfo and lowered in Free.
      ''' </summary>
      Protected _maxEntryCount As Integer
      ''' <summary>
      ''' Expiration given to mode-2 entries, which have no dismiss callback and leave only through
      ''' eviction or removal.
      ''' </summary>
      Protected Shared ReadOnly _maxExpirationDateUtc As DateTime = Date.MaxValue.AddDays(-2)
      ''' <summary>
      ''' An upper bound, not a length. 0 makes Clear drop the arrays so the next insert starts
      ''' again with three slots.
      ''' </summary>
      Protected ReadOnly _minBucketsIndex As Integer = 0
      ''' <summary>
      ''' Head of the list of freed slots, chained through each free slot's NextEntryIndex; -1 when
      ''' empty.
      ''' </summary>
      Protected _nextFreeEntryIndex As Integer = -1
      ''' <summary>
      ''' Together with _oldestEntryIndex, the two ends of the age chain of observed entries in
      ''' modes 2 and 3; the oldest is evicted first.
      ''' </summary>
      Protected _newestEntryIndex As Integer = -1
      Protected _oldestEntryIndex As Integer = -1
      ''' <summary>
      ''' Head entry index of each hash chain, -1 for an empty bucket. Its length always equals
      ''' _entries.Length, which GetBucketIndex uses as modulus.
      ''' </summary>
      Protected _buckets As Integer()
      Protected ReadOnly _comparer As IEqualityComparer(Of TKey)
      ''' <summary>
      ''' Never assigned, so it holds the default of TValue; every created entry starts with it.
      ''' </summary>
      Protected ReadOnly _defaultValue As TValue
      ''' <summary>
      ''' One delegate shared by all LifetimeInfo objects of modes 1 and 3, so each expiry lands in
      ''' DismissValue.
      ''' </summary>
      Private ReadOnly _dismissValue As ObroFen.Common.LifetimeInfo.PurgeDelegate = New ObroFen.Common.LifetimeInfo.PurgeDelegate(AddressOf DismissValue)
      Protected _entries As Entry()
      ''' <summary>
      ''' _root is not stored in _entries. It holds the value of trie index -1 and the first- and
      ''' last-child links of the top level.
      ''' </summary>
      Protected _root As Entry = New Entry()
   #End Region

   #Region "Constructors and Destructors"
      ''' <summary>
      ''' Creates a new instance.
      ''' </summary>
      Public Sub New()
         ' 30 minutes of lease and at most 300 observed entries (mode 3). The arrays are sized for
         ' Max(Min(300, 10000), 1000) = 1000.
         Me.New(New TimeSpan(0, 0, 30, 0), 300)
      End Sub

      ''' <summary>
      ''' Creates a new instance according to argument values.
      ''' </summary>
      ''' <param name="leaseTime">Specifies the lease time of a valid register entry. Once expired, the rspective entry can be processed for present invalidating routines.</param>
      ''' <param name="comparer">Is supposed to be a hashing algorithm.</param>
      Public Sub New(leaseTime As TimeSpan, Optional comparer As IEqualityComparer(Of TKey) = Nothing)
         ' Lease-time mode has no count limit and starts with room for 1000 before rounding by
         ' NearestBucketSize.
         Me.New(comparer, 1000)
         Me._leaseTime = AssertLeaseTime(leaseTime)
         _ltiType = 1
      End Sub

      ''' <summary>
      ''' Creates a new instance according to argument values.
      ''' </summary>
      ''' <param name="maxEntries">Is supposed to be the maximum number of byte arrays to be cached. Once maximized the tree's cache buckets the oldest entrys will be released to be renewed.</param>
      ''' <param name="comparer">Is supposed to be a hashing algorithm.</param>
      Public Sub New(maxEntries As Integer, Optional comparer As IEqualityComparer(Of TKey) = Nothing)
         ' AssertMaxEntries throws before anything is allocated. The initial size is clamped to
         ' [1000, 10000] apart from the limit itself, e.g. 50 gives 1000 and 20000 gives 10000.
         Me.New(comparer, Math.Max(Math.Min(AssertMaxEntries(maxEntries), 10000), 1000))
         Me._maxEntries = maxEntries
         _ltiType = 2
      End Sub

      ''' <summary>
      ''' Creates a new instance according to argument values.
      ''' </summary>
      ''' <param name="leaseTime">Specifies the lease time of a valid register entry. Once expired, the rspective entry can be processed for present invalidating routines.</param>
      ''' <param name="maxEntries">Is supposed to be the maximum number of byte arrays to be cached. Once maximized the tree's cache buckets the oldest entrys will be released to be renewed.</param>
      ''' <param name="comparer">Is supposed to be a hashing algorithm.</param>
      Public Sub New(leaseTime As TimeSpan, maxEntries As Integer, Optional comparer As IEqualityComparer(Of TKey) = Nothing)
         Me.New(comparer, Math.Max(Math.Min(AssertMaxEntries(maxEntries), 10000), 1000))
         Me._leaseTime = AssertLeaseTime(leaseTime)
         Me._maxEntries = maxEntries
         _ltiType = 3
      End Sub

      Private Sub New(comparer As IEqualityComparer(Of TKey), capacity As Integer)
         ' FirstChildEntryIndex -1 is what every child walk stops on, so the root starts with no
         ' children.
         Me._root.FirstChildEntryIndex = -1
         Me._root.NextSiblingEntryIndex = -1
         Me._root.PreviousSiblingEntryIndex = -1

         ' NearestBucketSize(capacity) - 1 is a VB upper bound, so both arrays get
         ' NearestBucketSize(capacity) elements.
         Me._minBucketsIndex = CommonFunctions.NearestBucketSize(capacity) - 1
         Me._buckets = New Integer(Me._minBucketsIndex) {}
         ' Buckets are filled with Byte.MaxValue bytes so each Integer reads -1, the empty-chain
         ' value GetEntryIndex stops at.
         CommonFunctions.MemSet(Me._buckets, Byte.MaxValue)
         Me._entries = New Entry(Me._minBucketsIndex) {}
         Me._comparer = comparer
      End Sub
   #End Region

   #Region "Methods"
      Private Shared Function AssertLeaseTime(leaseTime As TimeSpan) As TimeSpan
         If leaseTime <= TimeSpan.Zero Then
            Throw New ArgumentException("Lease time must be greater than zero.", "leaseTime")
         End If

         Return leaseTime
      End Function

      Private Shared Function AssertMaxEntries(maxEntries As Integer) As Integer
         ' Valid range is 1 to 16777216. 2 ^ 24 is a Double in VB and is exactly representable, so
         ' the comparison loses nothing.
         If maxEntries < 1 OrElse maxEntries > 2 ^ 24 Then
            Throw New ArgumentOutOfRangeException("maxEntries", maxEntries, "Valid interval is [1, 0x1000000]")
         End If

         Return maxEntries
      End Function

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Sub CancelLifetimeLimitation(trieIndex As Integer, freeRequired As Boolean)
         ' Stops observation of one entry. freeRequired False skips unlinking from the age chain;
         ' only Clear passes it, since it drops the whole tree.
         Dim lti As LifetimeInfo = Me._entries(trieIndex).LTI

         If lti IsNot Nothing Then
            Select Case Me._ltiType
               Case 1
                  lti.CancelLifetimeLimitation()

               ' Mode 2 has no lease to cancel; only the age-chain link is removed.
               Case 2
                  If freeRequired Then Me.Free(lti)

               Case 3
                  lti.CancelLifetimeLimitation()
                  If freeRequired Then Me.Free(lti)
            End Select
            ' With LTI cleared the entry counts as unobserved, and a later callback from the old
            ' LifetimeInfo fails the identity test in DismissValue.
            Me._entries(trieIndex).LTI = Nothing
         End If
      End Sub

      ''' <summary>
      ''' Specifies the cache trie index limit as positive value greater(and equals) than -1. Registration enforces the raw data pool to be resized as long as present cache tree's raw data pool size is undersized.
      ''' </summary>
      Public Property Capacity As Integer
         Get
            ' Reads _entries once into a local because this getter takes no lock, and Clear can
            ' set the field to Nothing in the meantime.
            Dim disposedEntries As Entry() = Me._entries
            Return If(disposedEntries Is Nothing, 0, disposedEntries.Length)
         End Get
         Set(value As Integer)
            SyncLock Me
               ' After Clear dropped the arrays, the value is rounded and used as an upper bound,
               ' as in the constructor.
               If Me._entries Is Nothing Then
                  value = CommonFunctions.NearestBucketSize(value) - 1
                  Me._buckets = New Integer(value) {}
                  CommonFunctions.MemSet(Me._buckets, Byte.MaxValue)
                  Me._entries = New Entry(value) {}

               ElseIf Me._entries.Length < value Then
                  value = CommonFunctions.NearestBucketSize(value)
                  Me._buckets = New Integer(value - 1) {}
                  CommonFunctions.MemSet(Me._buckets, Byte.MaxValue)

                  Dim disposedEntries As Entry() = New Entry(value - 1) {}
                  ' Entries keep their slots and trie indices; only the hash chains are rebuilt,
                  ' because bucket positions depend on the array length.
                  Array.Copy(Me._entries, disposedEntries, Me._entries.Length)
                  Me._entries = disposedEntries

                  If Me._count <> 0 Then
                     ' Relinks every live slot; with freed slots present, live entries can lie
                     ' above _count - 1, and free slots stay out of the hash chains.
                     For indexCount As Integer = 0 To value - 1
                        If Me.CheckTrieIndex(indexCount) Then Me.UpdateEntry(indexCount, value)
                     Next
                  End If
               End If
            End SyncLock
         End Set
      End Property

      ''' <summary>
      ''' Descovers the parent entry's child count state and determines the according cardinality value.
      ''' </summary>
      ''' <param name="parentTrieIndex">Specifies the parent tree node's entry index whose child count is subject of this method. A child count greater than one results in a parent entry's cardinality of multi, in case the provided index value is out of bounds, i. e. -1 &lt; parentTrieIndex &lt; entryLength, the implicit root entry is taken. </param>
      ''' <returns>A cardinality value as defined as follows: "zero" = none, "one" = exactly one, "multi" = more than one.</returns>
      Default Public ReadOnly Property Cardinality(parentTrieIndex As Integer) As enumCardinality
         Get
            SyncLock Me
               ' Negative indices mean the root; an out-of-range index yields zero, not an
               ' exception.
               Dim counter As Integer = If(parentTrieIndex < 0, Me._root.FirstChildEntryIndex, If(Me.CheckParentTrieIndex(parentTrieIndex), Me._entries(parentTrieIndex).FirstChildEntryIndex, -1))
               If counter = -1 Then Return enumCardinality.zero
               If Me._entries(counter).NextSiblingEntryIndex = -1 Then Return enumCardinality.one

               Return enumCardinality.multi
            End SyncLock
         End Get
      End Property

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Function CheckParentTrieIndex(parentTrieIndex As Integer) As Boolean
         ' Checks the range only, not whether the slot is live. With an empty cache every index
         ' fails, so callers fall back to the root.
         Return Me._count <> 0 AndAlso parentTrieIndex >= 0 AndAlso parentTrieIndex < Me._entries.Length
      End Function

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Function CheckTrieIndex(trieIndex As Integer) As Boolean
         ' A slot counts as live unless both ParentEntryIndex and FirstChildEntryIndex are 0.
         ' Freed slots and never-used array cells have both at 0. A live entry cannot: if its
         ' parent is entry 0, its first child cannot also be entry 0, because entry 0 would then
         ' be its own grandparent.
         Return Me._count <> 0 AndAlso trieIndex >= 0 AndAlso trieIndex < Me._entries.Length AndAlso (Me._entries(trieIndex).ParentEntryIndex <> 0 OrElse Me._entries(trieIndex).FirstChildEntryIndex <> 0)
      End Function

      Public Overridable Sub Clear()
         SyncLock Me
            ' Observation is cancelled for every entry before the arrays are dropped.
            For Each entryIndex As Integer In Me.GetDescendants(-1, enumOrderMode.preOrder)
               Me.CancelLifetimeLimitation(entryIndex, False)
            Next

            ' Returns to the constructor size. With upper bound 0 the arrays are dropped instead,
            ' and the next insert rebuilds them through Resize.
            If Me._minBucketsIndex <> 0 Then
               Me._buckets = New Integer(Me._minBucketsIndex) {}
               CommonFunctions.MemSet(Me._buckets, Byte.MaxValue)
               Me._entries = New Entry(Me._minBucketsIndex) {}
            Else
               Me._entries = Nothing
               Me._buckets = Nothing
            End If
            Me._count = 0
            Me._maxEntryCount = 0
            Me._nextFreeEntryIndex = -1
            Me._newestEntryIndex = -1
            Me._oldestEntryIndex = -1
            Me._root = New Entry() With {
               .FirstChildEntryIndex = -1,
               .NextSiblingEntryIndex = -1,
               .PreviousSiblingEntryIndex = -1
            }
         End SyncLock
      End Sub

      Public Overridable Sub Clear(parentTrieIndex As Integer)
         SyncLock Me
            ' A negative index clears the whole tree; an index out of range does nothing.
            If parentTrieIndex < 0 Then
               Me.Clear()
               Exit Sub
            End If
            If Not Me.CheckTrieIndex(parentTrieIndex) Then Exit Sub

            ' Each RemoveAtCore unlinks the current first child with its subtree, so the parent's
            ' FirstChildEntryIndex moves on until it is -1.
            Do
               Dim firstChildEntryIndex As Integer = Me._entries(parentTrieIndex).FirstChildEntryIndex
               If firstChildEntryIndex = -1 Then Exit Sub

               Me.RemoveAtCore(firstChildEntryIndex)
            Loop While True
         End SyncLock
      End Sub

      Public Function ContainsKey(key As TKey) As Boolean
         SyncLock Me
            ' Uses the Try lookup, so checking a key never creates an entry and never renews a
            ' lease.
            Return Me.TryIndexOfCore(-1, key, False) <> -1
         End SyncLock
      End Function

      Public Function ContainsKey(parentTrieIndex As Integer, key As TKey) As Boolean
         SyncLock Me
            Return Me.TryIndexOfCore(parentTrieIndex, key, False) <> -1
         End SyncLock
      End Function

      Public Function ContainsPath(ParamArray keys As TKey()) As Boolean
         SyncLock Me
            Return Me.TryIndexOfCore(-1, keys, False) <> -1
         End SyncLock
      End Function

      Public Function ContainsPath(parentTrieIndex As Integer, ParamArray keys As TKey()) As Boolean
         SyncLock Me
            Return Me.TryIndexOfCore(parentTrieIndex, keys, False) <> -1
         End SyncLock
      End Function

      Public ReadOnly Property Count As Integer
         Get
            ' Read without the lock, so the value can be stale by the time it is used.
            Return Me._count
         End Get
      End Property

      Public ReadOnly Property Count(parentTrieIndex As Integer) As Integer
         Get
            SyncLock Me
               ' Counts by walking the sibling list, so the cost grows with the number of
               ' children.
               Dim counter As Integer = If(parentTrieIndex < 0, Me._root.FirstChildEntryIndex, If(Me.CheckParentTrieIndex(parentTrieIndex), Me._entries(parentTrieIndex).FirstChildEntryIndex, -1))
               Dim result As Integer
               Do While counter >= 0
                  result += 1
                  counter = Me._entries(counter).NextSiblingEntryIndex
               Loop
               Return result
            End SyncLock
         End Get
      End Property

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Private Function CreateLifetimeInfo(entryIndex As Integer) As ObroFen.Common.LifetimeInfo
         ' Mode 2 entries get the fixed far expiration; modes 1 and 3 expire one lease time from
         ' now.
         Return Me.CreateLifetimeInfo(entryIndex, If(Me._ltiType = 2, _maxExpirationDateUtc, DateTime.UtcNow.Add(Me._leaseTime)))
      End Function

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Function CreateLifetimeInfo(entryIndex As Integer, expirationDateUtc As DateTime) As ObroFen.Common.LifetimeInfo
         Dim lti As ObroFen.Common.LifetimeInfo

         Select Case Me._ltiType
            Case 1
               ' Mode 1 returns here, so lease-only entries are never counted against _maxEntries
               ' nor chained by age.
               lti = New Common.Generic.LifetimeInfo(Of Integer)(entryIndex, expirationDateUtc, Me._dismissValue)
               lti.Observe()
               Return lti

            Case 2
               ' The new entry joins the newest end of the age chain. Mode 2 passes no dismiss
               ' callback, so such entries leave only by eviction or removal.
               lti = New Common.Generic.LifetimeInfo(Of Common.SystemHelper.Void, ChainStruct)(Nothing, expirationDateUtc, New ChainStruct(-1, Me._newestEntryIndex), Nothing)
               If Me._newestEntryIndex = -1 Then
                  Me._oldestEntryIndex = entryIndex
               Else
                  ' In the age chain, PreviousSiblingIndex points to the next newer entry and
                  ' NextSiblingIndex to the next older one, as Free reads them.
                  DirectCast(Me._entries(Me._newestEntryIndex).LTI, Common.Generic.LifetimeInfo(Of Common.SystemHelper.Void, ChainStruct)).Custom.PreviousSiblingIndex = entryIndex
               End If
               Me._newestEntryIndex = entryIndex

            Case 3
               lti = New Common.Generic.LifetimeInfo(Of Integer, ChainStruct)(entryIndex, expirationDateUtc, New ChainStruct(-1, Me._newestEntryIndex), Me._dismissValue)
               If Me._newestEntryIndex = -1 Then
                  Me._oldestEntryIndex = entryIndex
               Else
                  DirectCast(Me._entries(Me._newestEntryIndex).LTI, Common.Generic.LifetimeInfo(Of Integer, ChainStruct)).Custom.PreviousSiblingIndex = entryIndex
               End If
               Me._newestEntryIndex = entryIndex
               lti.Observe()

            Case Else
               Return Nothing
         End Select
         ' Once the count has reached _maxEntries, the oldest observed entry that is not an
         ' ancestor of the new one is removed together with its whole subtree, instead of the
         ' count being raised. If no such entry exists, the count is raised.
         If Me._maxEntries = Me._maxEntryCount Then
            Me._entries(entryIndex).LTI = lti
            Dim evictEntryIndex As Integer = Me._oldestEntryIndex
            Do While evictEntryIndex <> -1 AndAlso evictEntryIndex <> entryIndex AndAlso Me.IsAncestor(evictEntryIndex, entryIndex)
               evictEntryIndex = Me.GetNewerChainEntryIndex(evictEntryIndex)
            Loop
            If evictEntryIndex = -1 OrElse evictEntryIndex = entryIndex Then
               Me._maxEntryCount += 1
            Else
               Me.RemoveAtCore(evictEntryIndex)
            End If
         Else
            Me._maxEntryCount += 1
         End If
         Return lti
      End Function

      ''' <summary>
      ''' Callback of observed entries in modes 1 and 3; mode 2 never gets here.
      ''' </summary>
      Private Sub DismissValue(lti As LifetimeInfo)
         Select Case Me._ltiType
            Case 1
               Me.DismissValue(DirectCast(lti, Common.Generic.LifetimeInfo(Of Integer)))

            Case 3
               Me.DismissValue(DirectCast(lti, Common.Generic.LifetimeInfo(Of Integer, ChainStruct)))
         End Select
      End Sub

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Private Sub DismissValue(lti As Common.Generic.LifetimeInfo(Of Integer))
         Dim trieIndex As Integer = lti.Target

         SyncLock Me
            ' Acts only if the slot is still live and still holds this very LifetimeInfo. A
            ' renewed lease, or a freed and reused slot, turns a late callback into a no-op.
            If Me.CheckTrieIndex(trieIndex) AndAlso Me._entries(trieIndex).LTI Is lti Then
               ' LTI is cleared first so RemoveAtCore does not cancel the LifetimeInfo that is
               ' firing right now.
               Me._entries(trieIndex).LTI = Nothing
               Me.RemoveAtCore(trieIndex)
            End If
         End SyncLock
      End Sub

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Private Sub DismissValue(lti As Common.Generic.LifetimeInfo(Of Integer, ChainStruct))
         Dim trieIndex As Integer = lti.Target

         SyncLock Me
            If Me.CheckTrieIndex(trieIndex) AndAlso Me._entries(trieIndex).LTI Is lti Then
               ' Unlinks from the age chain and clears LTI before removal, so RemoveAtCore neither
               ' unlinks the chain node twice nor cancels the firing LifetimeInfo.
               Me.Free(lti)
               Me._entries(trieIndex).LTI = Nothing
               Me.RemoveAtCore(trieIndex)
            End If
         End SyncLock
      End Sub

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Function Equals(x As TKey, y As TKey) As Boolean
         ' Without a comparer, a Nothing key equals another Nothing key; a non-null key is
         ' compared through its own Equals.
         If Me._comparer IsNot Nothing Then Return Me._comparer.Equals(x, y)
         Return If(x IsNot Nothing, x.Equals(y), y Is Nothing OrElse y.Equals(Nothing))
      End Function

      Public ReadOnly Property ExpirationDateUtc(trieIndex As Integer) As DateTime?
         Get
            SyncLock Me
               ' Nothing both for an invalid index and for an entry that is not observed.
               Return If(Not CheckTrieIndex(trieIndex), Nothing, Me._entries(trieIndex).LTI?.ExpirationDateUtc)
            End SyncLock
         End Get
      End Property

      ''' <summary>
      ''' Points towards the parent entry's first child entry's(N1) index value, as long as thereis any preceding N1 index value. The argument value is out of bounds, -1 is out of this bounds in general(except for the root node of the tree). Otherwise, -1 is returned, automatically, due to property logics.
      ''' </summary>
      Public ReadOnly Property FirstChildTrieIndex(parentTrieIndex As Integer) As Integer
         Get
            SyncLock Me
               ' Only -1 maps to the root here; other negative values give -1.
               Return If(parentTrieIndex = -1, Me._root.FirstChildEntryIndex, If(Me.CheckParentTrieIndex(parentTrieIndex), Me._entries(parentTrieIndex).FirstChildEntryIndex, -1))
            End SyncLock
         End Get
      End Property

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Sub Free(lti As ObroFen.Common.LifetimeInfo)
         Select Case Me._ltiType
            Case 2
               Me.Free(DirectCast(lti, Common.Generic.LifetimeInfo(Of Common.SystemHelper.Void, ChainStruct)))

            Case 3
               Me.Free(DirectCast(lti, Common.Generic.LifetimeInfo(Of Integer, ChainStruct)))
         End Select
      End Sub

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Sub Free(lti As Common.Generic.LifetimeInfo(Of Common.SystemHelper.Void, ChainStruct))
         ' Unlinks the entry from the doubly linked age chain; the newest end has no previous
         ' neighbour and the oldest end no next one.
         Dim previousEntryIndex As Integer = lti.Custom.PreviousSiblingIndex
         Dim nextEntryIndex As Integer = lti.Custom.NextSiblingIndex

         If previousEntryIndex = -1 Then
            Me._newestEntryIndex = nextEntryIndex
         Else
            DirectCast(Me._entries(previousEntryIndex).LTI, Common.Generic.LifetimeInfo(Of Common.SystemHelper.Void, ChainStruct)).Custom.NextSiblingIndex = nextEntryIndex
         End If

         If nextEntryIndex = -1 Then
            Me._oldestEntryIndex = previousEntryIndex
         Else
            DirectCast(Me._entries(nextEntryIndex).LTI, Common.Generic.LifetimeInfo(Of Common.SystemHelper.Void, ChainStruct)).Custom.PreviousSiblingIndex = previousEntryIndex
         End If

         ' Keeps _maxEntryCount equal to the chain length that the eviction check compares against
         ' _maxEntries.
         Me._maxEntryCount -= 1
      End Sub

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Sub Free(lti As Common.Generic.LifetimeInfo(Of Integer, ChainStruct))
         Dim previousEntryIndex As Integer = lti.Custom.PreviousSiblingIndex
         Dim nextEntryIndex As Integer = lti.Custom.NextSiblingIndex

         If previousEntryIndex = -1 Then
            Me._newestEntryIndex = nextEntryIndex
         Else
            DirectCast(Me._entries(previousEntryIndex).LTI, Common.Generic.LifetimeInfo(Of Integer, ChainStruct)).Custom.NextSiblingIndex = nextEntryIndex
         End If

         If nextEntryIndex = -1 Then
            Me._oldestEntryIndex = previousEntryIndex
         Else
            DirectCast(Me._entries(nextEntryIndex).LTI, Common.Generic.LifetimeInfo(Of Integer, ChainStruct)).Custom.PreviousSiblingIndex = previousEntryIndex
         End If

         Me._maxEntryCount -= 1
      End Sub

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Sub Free(entryIndex As Integer, bucketIndex As Integer, cancelLifetimeLimitation As Boolean, includeRelationships As Boolean)
         ' The bucket predecessor is needed to splice the entry out of its hash chain. bucketIndex
         ' must match the current array length and the entry's parent.
         Dim previousEntryIndex As Integer = Me.GetPreviousEntryIndex(bucketIndex, entryIndex)
         If cancelLifetimeLimitation Then Me.CancelLifetimeLimitation(entryIndex, True)

         If previousEntryIndex = -1 Then
            Me._buckets(bucketIndex) = Me._entries(entryIndex).NextEntryIndex
         Else
            Me._entries(previousEntryIndex).NextEntryIndex = Me._entries(entryIndex).NextEntryIndex
         End If

         ' Sibling and parent links are unlinked only for the top entry of a removal.
         If includeRelationships Then Me.FreeRelationships(entryIndex)
      End Sub

      Protected Sub FreeRelationships(entryIndex As Integer)
         ' Removes the entry from its parent's child list; its own children and fields are left
         ' untouched.
         Dim previousSiblingEntryIndex As Integer = Me._entries(entryIndex).PreviousSiblingEntryIndex
         Dim nextSiblingEntryIndex As Integer = Me._entries(entryIndex).NextSiblingEntryIndex
         Dim parentEntryIndex As Integer = Me._entries(entryIndex).ParentEntryIndex

         If previousSiblingEntryIndex <> -1 Then
            Me._entries(previousSiblingEntryIndex).NextSiblingEntryIndex = nextSiblingEntryIndex
         ElseIf parentEntryIndex = -1 Then
            Me._root.FirstChildEntryIndex = nextSiblingEntryIndex
         Else
            Me._entries(parentEntryIndex).FirstChildEntryIndex = nextSiblingEntryIndex
         End If

         ' A following sibling means the parent's last child is unchanged.
         If nextSiblingEntryIndex <> -1 Then
            Me._entries(nextSiblingEntryIndex).PreviousSiblingEntryIndex = previousSiblingEntryIndex
            Return
         End If

         ' When the entry was the only child, Register keeps the stale index. Readers check
         ' FirstChildEntryIndex first, as LastChildTrieIndex and the Entry constructor do.
         If previousSiblingEntryIndex = -1 Then Return

         If parentEntryIndex = -1 Then
            Me._root.Register = Me._root.Register And ciCustomDataMask Or previousSiblingEntryIndex And ciLastChildEntryIndexMask
         Else
            Me._entries(parentEntryIndex).Register = Me._entries(parentEntryIndex).Register And ciCustomDataMask Or previousSiblingEntryIndex And ciLastChildEntryIndexMask
         End If
      End Sub

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Shared Function GetBucketIndex(hashCode As Integer, parentTrieIndex As Integer, length As Integer) As Integer
         ' Hash and parent are both taken as unsigned 32-bit values in a Long, so the result lies
         ' in [0, length). E.g. hash 2, parent -1 (4294967295), length 7: 718678369 * 2 +
         ' 4294967295 = 5732324033, and Mod 7 gives 2.
         Return CInt((clPreHashCodeMultiplier * (hashCode And 4294967295L) + (parentTrieIndex And 4294967295L)) Mod length)
      End Function

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Shared Function GetBucketIndex(preHashCode As Long, parentTrieIndex As Integer, length As Integer) As Integer
         ' Gives the same result as the other overload when preHashCode comes from GetPreHashCode,
         ' so one hash can serve several parents.
         Return CInt((preHashCode + (parentTrieIndex And 4294967295L)) Mod length)
      End Function

      Public Iterator Function GetChildren(parentTrieIndex As Integer) As IEnumerable(Of Integer)
         ' Like every iterator here, it takes the lock at the first MoveNext and holds it until
         ' the enumeration ends or the enumerator is disposed. An abandoned enumerator that is not
         ' disposed keeps the cache locked.
         SyncLock Me
            Dim entryIndex As Integer = If(parentTrieIndex < 0, Me._root.FirstChildEntryIndex, If(Me.CheckParentTrieIndex(parentTrieIndex), Me._entries(parentTrieIndex).FirstChildEntryIndex, -1))
            Do While entryIndex >= 0
               Yield entryIndex
               entryIndex = Me._entries(entryIndex).NextSiblingEntryIndex
            Loop
         End SyncLock
      End Function

      ''' <summary>
      ''' Ascends the entry's descendant cardinality up to the passed-by-value range limit according to argument values.
      ''' </summary>
      ''' <param name="parentTrieIndex">Specifies the root-entry index declaring that one and its descendants will be assigned into the result cardinality.</param>
      ''' <param name="orderMode">Is supposed to be the order trace mode.</param>
      ''' <returns>An enumerable, -as the descendant cardinality is ascended-.</returns>
      Public Function GetDescendants(parentTrieIndex As Integer, orderMode As enumOrderMode) As IEnumerable(Of Integer)
         ' The result never contains parentTrieIndex itself: it starts at the first child and
         ' covers all siblings. An unknown orderMode yields nothing.
         Dim firstChildEntryIndex As Integer = If(parentTrieIndex < 0, Me._root.FirstChildEntryIndex, If(Me.CheckParentTrieIndex(parentTrieIndex), Me._entries(parentTrieIndex).FirstChildEntryIndex, -1))
         If firstChildEntryIndex < 0 Then Return Cache(Of TKey, TValue).GetDescendantsEmpty()

         Select Case orderMode
            Case enumOrderMode.postOrder
               Return Me.GetDescendantsPostOrder(firstChildEntryIndex)

            Case enumOrderMode.preOrder
               Return Me.GetDescendantsPreOrder(firstChildEntryIndex)

            Case enumOrderMode.traverse
               Return Me.GetDescendantsTraverse(firstChildEntryIndex)
         End Select

         Return Cache(Of TKey, TValue).GetDescendantsEmpty()
      End Function

      Protected Shared Iterator Function GetDescendantsEmpty() As IEnumerable(Of Integer)
      End Function

      ''' <summary>
      ''' Descends first children to a leaf, pushing each ancestor. It yields the node, then goes to
      ''' its next sibling or, at the end of a sibling group, pops and yields the parent.
      ''' </summary>
      Private Iterator Function GetDescendantsPostOrder(entryIndex As Integer) As IEnumerable(Of Integer)
         SyncLock Me
            Dim ancestors As New Stack(Of Integer)
            Do
               Do While Me._entries(entryIndex).FirstChildEntryIndex > -1
                  ancestors.Push(entryIndex)
                  entryIndex = Me._entries(entryIndex).FirstChildEntryIndex
               Loop

               Do
                  Yield entryIndex
                  If Me._entries(entryIndex).NextSiblingEntryIndex <> -1 Then
                     entryIndex = Me._entries(entryIndex).NextSiblingEntryIndex
                     Exit Do
                  End If
                  If ancestors.Count = 0 Then Return
                  entryIndex = ancestors.Pop()
               Loop
            Loop
         End SyncLock
      End Function

      Private Iterator Function GetDescendantsPreOrder(entryIndex As Integer) As IEnumerable(Of Integer)
         SyncLock Me
            Dim pending As New Stack(Of Integer)
            pending.Push(entryIndex)
            Do While pending.Count <> 0
               entryIndex = pending.Pop()
               Yield entryIndex
               ' The next sibling is pushed before the first child, so a node's whole subtree is
               ' yielded before its next sibling.
               If Me._entries(entryIndex).NextSiblingEntryIndex <> -1 Then pending.Push(Me._entries(entryIndex).NextSiblingEntryIndex)
               If Me._entries(entryIndex).FirstChildEntryIndex > -1 Then pending.Push(Me._entries(entryIndex).FirstChildEntryIndex)
            Loop
         End SyncLock
      End Function

      Private Iterator Function GetDescendantsTraverse(entryIndex As Integer) As IEnumerable(Of Integer)
         SyncLock Me
            ' Each queued item is the first child of a sibling group; the inner loop yields the
            ' group and queues the next level's first children.
            Dim currentLevel As New Queue(Of Integer)
            currentLevel.Enqueue(entryIndex)
            Do While currentLevel.Count <> 0
               Dim nextLevel As New Queue(Of Integer)
               Do
                  entryIndex = currentLevel.Dequeue()
                  Do While entryIndex > -1
                     Yield entryIndex
                     If Me._entries(entryIndex).FirstChildEntryIndex > -1 Then nextLevel.Enqueue(Me._entries(entryIndex).FirstChildEntryIndex)
                     entryIndex = Me._entries(entryIndex).NextSiblingEntryIndex
                  Loop
               Loop While currentLevel.Count <> 0
               currentLevel = nextLevel
            Loop
         End SyncLock
      End Function

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Function GetEntryIndex(key As TKey, hashCode As Integer, bucketIndex As Integer, parentEntryIndex As Integer, renewLeasetime As Boolean) As Integer
         If Me._entries Is Nothing Then Return -1

         Dim entryIndex As Integer = Me._buckets(bucketIndex)
         Do While entryIndex <> -1
            ' A match needs the same hash, the same parent and equal keys, so a key exists at most
            ' once under each parent.
            If Me._entries(entryIndex).HashCode = hashCode AndAlso Me._entries(entryIndex).ParentEntryIndex = parentEntryIndex AndAlso Me.Equals(key, Me._entries(entryIndex).Key) Then
               ' Through the overridable renewal, so a derived cache keeps the leases it does not renew.
               If renewLeasetime Then Me.RenewLeaseTime(entryIndex)
               Return entryIndex
            End If
            entryIndex = Me._entries(entryIndex).NextEntryIndex
         Loop

         Return -1
      End Function

      Public Iterator Function GetGeneration(level As Integer) As IEnumerable(Of Integer)
         SyncLock Me
            If level < 0 Then
               ' A negative level yields -1, the trie index of the implicit root; level 0 is the
               ' root's children.
               Yield -1
            Else
               Dim generation As Integer
               Dim entryIndex As Integer = Me._root.FirstChildEntryIndex
               Dim generationEntries As New Queue(Of Integer)
               ' With an empty tree -1 is queued and nothing is yielded; a level deeper than the
               ' tree yields nothing either.
               generationEntries.Enqueue(entryIndex)
               Do While generationEntries.Count <> 0
                  If generation = level Then
                     Do
                        entryIndex = generationEntries.Dequeue()
                        Do While entryIndex <> -1
                           Yield entryIndex
                           entryIndex = Me._entries(entryIndex).NextSiblingEntryIndex
                        Loop
                     Loop While generationEntries.Count <> 0
                  Else
                     Dim nextGeneration As New Queue(Of Integer)
                     Do
                        entryIndex = generationEntries.Dequeue()
                        Do While entryIndex <> -1
                           If Me._entries(entryIndex).FirstChildEntryIndex > -1 Then nextGeneration.Enqueue(Me._entries(entryIndex).FirstChildEntryIndex)
                           entryIndex = Me._entries(entryIndex).NextSiblingEntryIndex
                        Loop
                     Loop While generationEntries.Count <> 0
                     generationEntries = nextGeneration
                     generation += 1
                  End If
               Loop
            End If
         End SyncLock
      End Function

      ''' <summary>
      ''' Takes a value array key and analyzes distinct atomic key value hash codes, or returns the default array key hash code value.
      ''' </summary>
      ''' <param name="key">Is taken to give the assigned bucket index value for a hash comparison due to the value arrays sort order.</param>
      ''' <returns>A value array hash code.</returns>
      Public Function GetHashCode(key As TKey) As Integer
         Return GetHashCode(key, Me._comparer)
      End Function

      ''' <summary>
      ''' Takes a value array key and analyzes distinct atomic key value hash codes, or returns the default array key hash code value.
      ''' </summary>
      ''' <param name="key">Is taken to give the assigned bucket index value for a hash comparison due to the value arrays sort order.</param>
      ''' <param name="comparer">Is taken to analyze and generate the distinct value array key's hash code.</param>
      ''' <returns>A value array hash code.</returns>
      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Shared Function GetHashCode(key As TKey, comparer As IEqualityComparer(Of TKey)) As Integer
         ' Nothing keys get a fixed hash, so neither the comparer nor GetHashCode is ever called
         ' with Nothing.
         If key Is Nothing Then Return Cache(Of TKey, TValue)._nullHashCode
         If comparer Is Nothing Then Return key.GetHashCode()

         Return comparer.GetHashCode(key)
      End Function

      Public Function GetPath(trieIndex As Integer) As TKey()
         Dim buffer As New List(Of TKey)
         SyncLock Me
            ' Walks up until parent -1 fails CheckTrieIndex, then reverses. E.g. the entry reached
            ' by {a, b, c} gives {a, b, c}; an invalid index gives an empty array.
            Do While Me.CheckTrieIndex(trieIndex)
               buffer.Add(Me._entries(trieIndex).Key)
               trieIndex = Me._entries(trieIndex).ParentEntryIndex
            Loop
         End SyncLock
         buffer.Reverse()
         Return buffer.ToArray
      End Function

      Protected Shared Function GetPreHashCode(hashCode As Integer) As Long
         Return Cache(Of TKey, TValue).clPreHashCodeMultiplier * (hashCode And 4294967295L)
      End Function

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Private Function GetPreviousEntryIndex(bucketIndex As Integer, entryIndex As Integer) As Integer
         If Me._entries Is Nothing Then Return -1

         Dim currentEntryIndex As Integer = Me._buckets(bucketIndex)
         Dim previousEntryIndex As Integer = -1
         Do While currentEntryIndex <> -1
            ' Returns -1 both when the entry heads its bucket and when it is absent. Free treats
            ' -1 as head, so the entry has to be in this chain.
            If currentEntryIndex = entryIndex Then Return previousEntryIndex

            previousEntryIndex = currentEntryIndex
            currentEntryIndex = Me._entries(previousEntryIndex).NextEntryIndex
         Loop

         Return -1
      End Function

      Public Function GetValue(key As TKey, ByRef value As TValue) As Integer
         SyncLock Me
            ' IndexOfCore adds a missing key with the default value, so this overload never
            ' reports a miss; an existing entry has its lease renewed.
            Dim entryIndex As Integer = Me.IndexOfCore(-1, key, True)

            value = Me._entries(entryIndex).Value
            Return entryIndex
         End SyncLock
      End Function

      Public Function GetValue(parentTrieIndex As Integer, key As TKey, ByRef value As TValue) As Integer
         SyncLock Me
            ' An invalid parent index falls back to the root instead of failing.
            Dim entryIndex As Integer = Me.IndexOfCore(If(Me.CheckParentTrieIndex(parentTrieIndex), parentTrieIndex, -1), key, True)

            value = Me._entries(entryIndex).Value
            Return entryIndex
         End SyncLock
      End Function

      Public Function GetValue(keys As TKey(), ByRef value As TValue) As Integer
         SyncLock Me
            Dim parentEntryIndex As Integer = -1
            Dim entryIndex As Integer = Me.IndexOfCore(parentEntryIndex, keys, True)

            ' Empty or Nothing keys resolve to -1, and the root's value is returned; missing path
            ' segments are created.
            value = If(entryIndex = -1, Me._root.Value, Me._entries(entryIndex).Value)
            Return entryIndex
         End SyncLock
      End Function

      Public Function GetValue(parentTrieIndex As Integer, keys As TKey(), ByRef value As TValue) As Integer
         SyncLock Me
            Dim entryIndex As Integer = Me.IndexOfCore(parentTrieIndex, keys, True)

            value = If(entryIndex = -1, Me._root.Value, Me._entries(entryIndex).Value)
            Return entryIndex
         End SyncLock
      End Function

      Public Iterator Function GetValues(parentTrieIndex As Integer) As IEnumerable(Of TValue)
         SyncLock Me
            Dim entryIndex As Integer = If(parentTrieIndex < 0, Me._root.FirstChildEntryIndex, If(Me.CheckParentTrieIndex(parentTrieIndex), Me._entries(parentTrieIndex).FirstChildEntryIndex, -1))
            Do While entryIndex >= 0
               Yield Me._entries(entryIndex).Value
               entryIndex = Me._entries(entryIndex).NextSiblingEntryIndex
            Loop
         End SyncLock
      End Function

      ''' <param name="ancestorTrieIndex">Specifies the assumed ancestor entry's trie index.</param>
      ''' <param name="trieIndex">Specifies the assumed descendant entry's trie index.</param>
      ''' <returns>If an ancestor-descendant relationship exists </returns>
      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Private Function IsAncestor(ancestorTrieIndex As Integer, trieIndex As Integer) As Boolean
         ' Passing -1 as ancestor gives True for every live entry, because every parent chain ends
         ' in -1.
         Do While trieIndex > -1
            trieIndex = Me._entries(trieIndex).ParentEntryIndex
            If trieIndex = ancestorTrieIndex Then Return True
         Loop

         Return False
      End Function

      Public Function HasChildren(parentTrieIndex As Integer) As Boolean
         SyncLock Me
            ' The root is not accepted here; negative indices give False.
            Return CheckParentTrieIndex(parentTrieIndex) AndAlso Me._entries(parentTrieIndex).FirstChildEntryIndex > -1
         End SyncLock
      End Function

      Public ReadOnly Property HashCode(trieIndex As Integer) As Integer
         Get
            ' No lock and no range check; an index outside the array throws
            ' IndexOutOfRangeException.
            Return Me._entries(trieIndex).HashCode
         End Get
      End Property

      ''' <summary>
      ''' Takes an atomic value key and evaluates the trie node's entry index, if exists.
      ''' </summary>
      ''' <param name="key">Is takes as key value for the trie node's parent index value and result value.</param>
      ''' <returns>The trie node's index value if exists, otherwise -1.</returns>
      Public Function IndexOf(key As TKey) As Integer
         SyncLock Me
            ' A missing key is added with the default value, so the result is never -1; TryIndexOf
            ' looks up without adding.
            Return Me.IndexOfCore(-1, key, False)
         End SyncLock
      End Function

      ''' <summary>
      ''' Takes an atomic value key and evaluates the trie node's entry index, if exists.
      ''' </summary>
      ''' <param name="parentTrieIndex">Is taken for the trie node's parent entry index value.</param>
      ''' <param name="key">Is takes as key value for the trie node's parent index value and result value.</param>
      ''' <returns>The trie node's index value if exists, otherwise -1.</returns>
      Public Function IndexOf(ByRef parentTrieIndex As Integer, key As TKey) As Integer
         SyncLock Me
            ' Normalises the caller's variable too, since it is passed ByRef.
            If Not Me.CheckParentTrieIndex(parentTrieIndex) Then
               parentTrieIndex = -1
            End If
            Return Me.IndexOfCore(parentTrieIndex, key, False)
         End SyncLock
      End Function

      Public Function IndexOf(parentTrieIndex As Integer, key As TKey, hashCode As Integer) As Integer
         SyncLock Me
            ' hashCode must equal GetHashCode(key). Any other value files the entry in a bucket
            ' that key lookups never reach.
            Return Me.IndexOfCore(parentTrieIndex, key, hashCode, False)
         End SyncLock
      End Function

      Public Function IndexOf(parentTrieIndex As Integer, key As TKey, hashCode As Integer, ByRef isNew As Boolean) As Integer
         SyncLock Me
            Dim previousCount As Integer = Me._count
            Dim returnValue As Integer = Me.IndexOfCore(parentTrieIndex, key, hashCode, False)
            ' A created entry shows up as a change of _count.
            isNew = Me._count <> previousCount
            Return returnValue
         End SyncLock
      End Function

      Public Function IndexOf(ParamArray keys As TKey()) As Integer
         SyncLock Me
            Dim parentEntryIndex As Integer = -1
            Return Me.IndexOfCore(parentEntryIndex, keys, False)
         End SyncLock
      End Function

      Public Function IndexOf(ByRef parentTrieIndex As Integer, ParamArray keys As TKey()) As Integer
         SyncLock Me
            ' On return parentTrieIndex holds the parent of the last path entry.
            Return Me.IndexOfCore(parentTrieIndex, keys, False)
         End SyncLock
      End Function

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Function IndexOfCore(ByRef parentTrieIndex As Integer, keys As TKey(), renewLeasetime As Boolean) As Integer
         Dim cap As Integer = If(keys Is Nothing, 0, keys.Length)

         ' An invalid or out-of-range start falls back to the root.
         If Not Me.CheckParentTrieIndex(parentTrieIndex) Then parentTrieIndex = -1

         If cap <> 0 Then
            ' Each segment becomes the parent of the next and is created when missing. E.g. {a, b}
            ' leaves parentTrieIndex at a's index and returns b's.
            Dim current As Integer = Me.IndexOfCore(parentTrieIndex, keys(0), renewLeasetime)
            For counter As Integer = 1 To cap - 1
               parentTrieIndex = current
               current = Me.IndexOfCore(parentTrieIndex, keys(counter), renewLeasetime)
            Next

            Return current
         End If

         ' Empty or Nothing keys return the normalised start index itself.
         Return parentTrieIndex
      End Function

      ''' <summary>
      ''' Takes a value array key and element parent trie index value and seeks for the distinct trie node key value. In case the concerned trie node entry does not exist, there will be created a trie node entry.
      ''' </summary>
      ''' <param name="parentTrieIndex">Is supposed to be the passed-by-parent trie nodes tree entry index.</param>
      ''' <param name="key">Is supposed to be the trie node key.</param>
      ''' <param name="renewLeasetime">Determines whether the call of leasetime renewal is essential or not.</param>
      ''' <returns>The trie node entry index of a cache entry. In case the concerned entry index didn't exist, there will be redefined an erroneously unused index of an entry-array cell. Thus the redefined index can be empty, too.</returns>
      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Function IndexOfCore(parentTrieIndex As Integer, key As TKey, renewLeasetime As Boolean) As Integer
         Return Me.IndexOfCore(parentTrieIndex, key, Cache(Of TKey, TValue).GetHashCode(key, Me._comparer), renewLeasetime)
      End Function

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Function IndexOfCore(parentTrieIndex As Integer, key As TKey, hashCode As Integer, renewLeasetime As Boolean) As Integer
         Dim length As Integer = If(Me._entries Is Nothing, Me.Resize(), Me._entries.Length)
         Dim bucketIndex As Integer = Cache(Of TKey, TValue).GetBucketIndex(hashCode, parentTrieIndex, length)
         Dim entryIndex As Integer = Me.GetEntryIndex(key, hashCode, bucketIndex, parentTrieIndex, renewLeasetime)

         If entryIndex = -1 Then
            ' A freed slot is reused first; its NextEntryIndex holds the following free slot.
            If Me._nextFreeEntryIndex > -1 Then
               entryIndex = Me._nextFreeEntryIndex
               Me._nextFreeEntryIndex = Me._entries(entryIndex).NextEntryIndex
            Else
               ' With no free slots, the used slots are 0 to _count - 1, so _count is the next
               ' unused one.
               entryIndex = Me._count
               ' The bucket has to be recomputed after Resize because the modulus changed.
               If length = Me._count Then bucketIndex = Cache(Of TKey, TValue).GetBucketIndex(hashCode, parentTrieIndex, Me.Resize())
            End If

            ' The new entry is prepended to its bucket chain; the constructor also links it as
            ' last child of its parent.
            Me._entries(entryIndex) = New Entry(Me, parentTrieIndex, entryIndex, hashCode, key, Me._defaultValue, Me._buckets(bucketIndex))
            Me._buckets(bucketIndex) = entryIndex
            Me._count += 1
         End If

         Return entryIndex
      End Function

      Public ReadOnly Property Key(trieIndex As Integer) As TKey
         Get
            SyncLock Me
               ' Nothing for an invalid index, which cannot be told apart from a stored Nothing
               ' key.
               Return If(Not Me.CheckTrieIndex(trieIndex), Nothing, Me._entries(trieIndex).Key)
            End SyncLock
         End Get
      End Property

      ''' <summary>
      ''' Points towards the parent entry's last child entry's(N1) index value, as long as thereis any registered N1 index value. In case the passed N1 index is corrupt, is -1, or corrupt in a row, such case is integrated in the property logics, i. e. if no N1 index can be supplied by a passed argument, the respective property is still resulting in delivering -1.
      ''' </summary>
      ''' <param name="parentTrieIndex">Is supposed to be the parent entry's cache trie index value.</param>
      ''' <returns>The entry index of the entry referred to as the last child entry(N1) of its parent entry index, or -1, depending on whether the N1 is at hand, or not, respectively.</returns>
      Public ReadOnly Property LastChildTrieIndex(parentTrieIndex As Integer) As Integer
         Get
            SyncLock Me
               If parentTrieIndex = -1 Then
                  ' Register's low bits may still hold a removed child, so FirstChildEntryIndex
                  ' decides whether a last child exists.
                  Return If(Me._root.FirstChildEntryIndex < 0, -1, Me._root.Register And ciLastChildEntryIndexMask)
               ElseIf Me.CheckParentTrieIndex(parentTrieIndex) Then
                  Return If(Me._entries(parentTrieIndex).FirstChildEntryIndex < 0, -1, Me._entries(parentTrieIndex).Register And ciLastChildEntryIndexMask)
               End If

               Return -1
            End SyncLock
         End Get
      End Property

      Public Property Observe(trieIndex As Integer) As Boolean
         Get
            SyncLock Me
               Return Me.ObserveCore(trieIndex)
            End SyncLock
         End Get
         Set(value As Boolean)
            SyncLock Me
               Me.ObserveCore(trieIndex) = value
            End SyncLock
         End Set
      End Property

      Protected Property ObserveCore(trieIndex As Integer) As Boolean
         <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
         Get
            ' No range check; callers pass a live index.
            Return Me._entries(trieIndex).LTI IsNot Nothing
         End Get
         <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
         Set(value As Boolean)
            ' Acts only on a change: True with no LTI starts observation, and False with an LTI
            ' ends it. Otherwise the current lease is left as it is and not renewed.
            If (Me._entries(trieIndex).LTI Is Nothing) = value Then
               If value Then
                  Me._entries(trieIndex).LTI = Me.CreateLifetimeInfo(trieIndex)
               Else
                  Me.CancelLifetimeLimitation(trieIndex, True)
               End If
            End If
         End Set
      End Property

      Public ReadOnly Property ParentTrieIndex(trieIndex As Integer) As Integer
         Get
            SyncLock Me
               ' -1 stands both for a top-level entry and for an invalid index.
               Return If(Me.CheckTrieIndex(trieIndex), Me._entries(trieIndex).ParentEntryIndex, -1)
            End SyncLock
         End Get
      End Property

      Public Function Remove(key As TKey) As Boolean
         SyncLock Me
            ' The Try lookup never creates an entry. A missing key yields -1, which RemoveAtCore
            ' rejects and reports as False.
            Return Me.RemoveAtCore(Me.TryIndexOfCore(-1, key, False))
         End SyncLock
      End Function

      Public Function Remove(parentTrieIndex As Integer, key As TKey) As Boolean
         SyncLock Me
            Return Me.RemoveAtCore(Me.TryIndexOfCore(parentTrieIndex, key, False))
         End SyncLock
      End Function

      Public Function Remove(ParamArray keys As TKey()) As Boolean
         SyncLock Me
            Return Me.RemoveAtCore(Me.TryIndexOfCore(-1, keys, False))
         End SyncLock
      End Function

      Public Function Remove(parentTrieIndex As Integer, ParamArray keys As TKey()) As Boolean
         SyncLock Me
            Return Me.RemoveAtCore(Me.TryIndexOfCore(parentTrieIndex, keys, False))
         End SyncLock
      End Function

      ''' <summary>
      ''' Removes the passed by value trie node entry and its children from the cache tree.
      ''' </summary>
      ''' <param name="trieIndex">Specifies the trie node entry.</param>
      ''' <returns>
      ''' Returns <c>true</c> if the concerned trie node entry could be found and has been released successfully, else <c>false</c> is being returned.
      ''' </returns>
      Public Function RemoveAt(trieIndex As Integer) As Boolean
         SyncLock Me
            Return Me.RemoveAtCore(trieIndex)
         End SyncLock
      End Function

      Protected Overridable Function RemoveAtCore(trieIndex As Integer) As Boolean
         ' Removes the entry and all its descendants without recursion; every freed slot goes onto
         ' the free list.
         Dim isFirst As Boolean = True
         Dim length As Integer = If(Me._entries Is Nothing, 0, Me._entries.Length)
         Dim entryStack As New Stack(Of Integer)

         entryStack.Push(trieIndex)

         Do While entryStack.Count <> 0
            trieIndex = entryStack.Pop()

            If Me.CheckTrieIndex(trieIndex) Then
               ' The entry is copied before its slot is overwritten, so its child and sibling
               ' links stay readable.
               Dim removedEntry As Entry = Me._entries(trieIndex)
               ' The bucket comes from the current array length and the entry's own parent, which
               ' is where the entry is filed.
               Dim bucketIndex As Integer = Cache(Of TKey, TValue).GetBucketIndex(removedEntry.HashCode, removedEntry.ParentEntryIndex, length)

               If removedEntry.FirstChildEntryIndex > -1 Then entryStack.Push(removedEntry.FirstChildEntryIndex)
               ' Only the first entry is unlinked from its parent and siblings; its descendants go
               ' together with their whole sibling groups.
               Me.Free(trieIndex, bucketIndex, True, isFirst)
               Me._entries(trieIndex) = New Entry(Me._nextFreeEntryIndex)
               Me._nextFreeEntryIndex = trieIndex
               Me._count -= 1

               ' Siblings of the top entry are never pushed, so only its subtree is removed.
               If isFirst Then
                  isFirst = False
               ElseIf removedEntry.NextSiblingEntryIndex <> -1 Then
                  entryStack.Push(removedEntry.NextSiblingEntryIndex)
               End If
            End If
         Loop

         ' True only when the requested index was a live entry; -1 or a freed slot gives False.
         Return Not isFirst
      End Function

      Public Overridable Sub RenewLeaseTime(trieIndex As Integer)
         SyncLock Me
            ' Unobserved entries stay unobserved; renewal only refreshes an existing LifetimeInfo.
            If Me.CheckTrieIndex(trieIndex) Then Me.RenewLeaseTimeCore(trieIndex)
         End SyncLock
      End Sub

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Sub RenewLeaseTimeCore(trieIndex As Integer)
         Dim lti As ObroFen.Common.LifetimeInfo = Me._entries(trieIndex).LTI

         If lti IsNot Nothing Then
            ' In modes 2 and 3 the old LifetimeInfo is dropped and a new one created, which also
            ' moves the entry to the newest end of the age chain.
            If Me._ltiType > 1 Then
               Me.CancelLifetimeLimitation(trieIndex, True)
            ElseIf lti.RenewLeaseTime(DateTime.UtcNow.Add(Me._leaseTime)) Then
               Exit Sub
            End If
            Me._entries(trieIndex).LTI = Me.CreateLifetimeInfo(trieIndex)
         End If
      End Sub

      ''' <summary>
      ''' Resizes the cache entry raw data pool and updates entry inputs.
      ''' </summary>
      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Function Resize() As Integer
         Dim prime As Integer
         Dim disposedEntries As Entry()
         ' First use starts with three slots; no entries exist yet, so nothing is relinked.
         If Me._entries Is Nothing Then
            Me._buckets = New Integer() {-1, -1, -1}
            Me._entries = New Entry(2) {
               New Entry(), New Entry(), New Entry()
            }
            Return 3
         Else
            Dim length As Integer = Me._count
            ' Growth happens only when _count equals one of these sizes, i.e. the array is full,
            ' and each step roughly doubles the size. Any other count leaves the size unchanged.
            Select Case length
               Case 3
                  prime = 7

               Case 7
                  prime = 17

               Case 17
                  prime = 37

               Case 37
                  prime = 79

               Case 79
                  prime = 163

               Case 163
                  prime = 331

               Case 331
                  prime = 673

               Case 673
                  prime = 1361

               Case 1361
                  prime = 2729

               Case 2729
                  prime = 5471

               Case 5471
                  prime = 10949

               Case 10949
                  prime = 21911

               Case 21911
                  prime = 43853

               Case 43853
                  prime = 87719

               Case 87719
                  prime = 175447

               Case 175447
                  prime = 350899

               Case 350899
                  prime = 701819

               Case 701819
                  prime = 1403641

               Case 1403641
                  prime = 2807303

               Case 2807303
                  prime = 5614657

               Case 5614657
                  prime = 11229331

               Case 11229331
                  prime = 22458671

               Case 22458671
                  prime = 44917381

               Case 44917381
                  prime = 89478481

               Case 89478481
                  prime = Integer.MaxValue

               Case Else
                  Return Me._entries.Length
            End Select

            Me._buckets = New Integer(prime - 1) {}
            CommonFunctions.MemSet(Me._buckets, Byte.MaxValue)
            disposedEntries = New Entry(prime - 1) {}
         End If

         Array.Copy(Me._entries, disposedEntries, Me._entries.Length)
         Me._entries = disposedEntries
         Dim indexCount As Integer = 0
         ' Slots keep their indices, so trie indices stay valid. All hash chains are rebuilt
         ' because bucket positions depend on the length.
         Do While indexCount < Me._count - 1
            Me.UpdateEntry(indexCount, prime)
            Me.UpdateEntry(indexCount + 1, prime)
            indexCount += 2
         Loop

         ' All sizes that reach this point are odd, so the pair loop leaves exactly the last entry
         ' for this call. With an even count the last entry would be linked twice and point to
         ' itself.
         Me.UpdateEntry(Me._count - 1, prime)

         Return prime
      End Function

      Public ReadOnly Property SyncRoot As Object
         Get
            ' Every member locks on the instance itself, so holding SyncRoot makes several calls
            ' atomic and covers the public TryIndexOfCore overload, which takes no lock.
            Return Me
         End Get
      End Property

      ''' <summary>
      ''' Transcodes an already existing entry and re-assigns the respective relationships. In case the new key value is already in use by a sibling, the concerned key won't be assigned to the passed-by-parent trie index value.
      ''' </summary>
      ''' <param name="oldKey">Is supposed to be the original key whose value is to be transcoded, if existing.</param>
      ''' <param name="newKey">Is supposed to be the new transcoded key. If the assambly fails due to key duplication, no create or update operation is applied at all.</param>
      ''' <returns>If the transcode process succeeded <c>true</c>, otherwise <c>false</c>.</returns>
      ''' <remarks>
      ''' When the method call has been completed successfully, <paramref name="oldKey"/> will not exist anymore.
      ''' </remarks>
      Public Overridable Function Transcode(oldKey As TKey, newKey As TKey) As Boolean
         SyncLock Me
            ' Fails only when newKey already exists at this level. A missing oldKey simply adds
            ' newKey with the default value and still returns True.
            If Me.TryIndexOfCore(-1, newKey, False) = -1 Then

               Dim entryIndex As Integer = Me.TryIndexOfCore(-1, oldKey, False)

               If entryIndex = -1 Then
                  Me.IndexOfCore(-1, newKey, False)
               Else
                  ' The entry keeps its index, value, children and lifetime; only key and hash
                  ' change.
                  Me.TranscodeCore(-1, newKey, entryIndex)
               End If

               Return True
            End If
            Return False
         End SyncLock
      End Function

      ''' <summary>
      ''' Transcodes an already existing entry and re-assigns the respective relationships. In case the new key value is already in use by a sibling, the concerned key won't be assigned to the passed-by-parent trie index value.
      ''' </summary>
      ''' <param name="parentTrieIndex">Is supposed to be the parent node's trie node index value.</param>
      ''' <param name="oldKey">Is supposed to be the original key whose value is to be transcoded, if existing.</param>
      ''' <param name="newKey">Is supposed to be the new transcoded key. If the assambly fails due to key duplication, no create or update operation is applied at all.</param>
      ''' <returns>If the transcode process succeeded <c>true</c>, otherwise <c>false</c>.</returns>
      ''' <remarks>
      ''' When the method call has been completed successfully, <paramref name="oldKey"/> will not exist anymore.
      ''' </remarks>
      Public Overridable Function Transcode(parentTrieIndex As Integer, oldKey As TKey, newKey As TKey) As Boolean
         SyncLock Me
            If Me.TryIndexOfCore(parentTrieIndex, newKey, False) = -1 Then

               Dim entryIndex As Integer = Me.TryIndexOfCore(parentTrieIndex, oldKey, False)

               If entryIndex = -1 Then
                  Me.IndexOfCore(parentTrieIndex, newKey, False)
               Else
                  Me.TranscodeCore(parentTrieIndex, newKey, entryIndex)
               End If

               Return True
            End If
            Return False
         End SyncLock
      End Function

      Public Overridable Function Transcode(trieIndex As Integer, newKey As TKey) As Boolean
         SyncLock Me
            If Me.CheckTrieIndex(trieIndex) Then
               ' Renames within the entry's own parent, so duplicates are checked among its
               ' siblings only.
               Dim parentEntryIndex As Integer = Me._entries(trieIndex).ParentEntryIndex

               If Me.TryIndexOfCore(parentEntryIndex, newKey, False) = -1 Then
                  Me.TranscodeCore(parentEntryIndex, newKey, trieIndex)
                  Return True
               End If
            End If
            Return False
         End SyncLock
      End Function

      Private Sub TranscodeCore(parentTrieIndex As Integer, newKey As TKey, entryIndex As Integer)
         ' parentTrieIndex must be the entry's own parent, or the bucket computed here is not the
         ' one holding the entry.
         Dim entryHashCode As Integer = Me._entries(entryIndex).HashCode
         Dim bucketIndex As Integer = Cache(Of TKey, TValue).GetBucketIndex(entryHashCode, parentTrieIndex, Me._entries.Length)

         ' Unlinks only from the hash chain. Sibling links and lifetime stay, so the tree position
         ' and the children's parent index are kept.
         Me.Free(entryIndex, bucketIndex, False, False)

         entryHashCode = Cache(Of TKey, TValue).GetHashCode(newKey, Me._comparer)
         bucketIndex = Cache(Of TKey, TValue).GetBucketIndex(entryHashCode, parentTrieIndex, Me._entries.Length)

         Me._entries(entryIndex).HashCode = entryHashCode
         Me._entries(entryIndex).Key = newKey
         ' Refiled at the head of the bucket for the new hash under the same parent.
         Me._entries(entryIndex).NextEntryIndex = Me._buckets(bucketIndex)
         Me._buckets(bucketIndex) = entryIndex
      End Sub

      Public Function TryGetValue(key As TKey, ByRef value As TValue) As Integer
         SyncLock Me
            ' value is left unchanged on a miss; the return value -1 tells the caller.
            Dim entryIndex As Integer = Me.TryIndexOfCore(-1, key, True)

            If entryIndex <> -1 Then
               value = Me._entries(entryIndex).Value
            End If

            Return entryIndex
         End SyncLock
      End Function

      Public Function TryGetValue(parentTrieIndex As Integer, key As TKey, ByRef value As TValue) As Integer
         SyncLock Me
            Dim entryIndex As Integer = Me.TryIndexOfCore(parentTrieIndex, key, True)

            If entryIndex <> -1 Then
               value = Me._entries(entryIndex).Value
            End If

            Return entryIndex
         End SyncLock
      End Function

      Public Function TryGetValue(keys As TKey(), ByRef value As TValue) As Integer
         SyncLock Me
            ' Empty or Nothing keys return -1 without touching value.
            Dim entryIndex As Integer = Me.TryIndexOfCore(-1, keys, True)

            If entryIndex <> -1 Then
               value = Me._entries(entryIndex).Value
            End If

            Return entryIndex
         End SyncLock
      End Function

      Public Function TryGetValue(parentTrieIndex As Integer, keys As TKey(), ByRef value As TValue) As Integer
         SyncLock Me
            Dim entryIndex As Integer = Me.TryIndexOfCore(parentTrieIndex, keys, True)

            If entryIndex <> -1 Then
               value = Me._entries(entryIndex).Value
            End If

            Return entryIndex
         End SyncLock
      End Function

      ''' <summary>
      ''' Takes a value array key and evaluates the trie node's entry index, if exists.
      ''' </summary>
      ''' <param name="key">Is takes as key value for the trie node's parent index value and result value.</param>
      ''' <returns>The trie node's index value if exists, otherwise -1.</returns>
      Public Function TryIndexOf(key As TKey) As Integer
         SyncLock Me
            Return Me.TryIndexOfCore(-1, key, False)
         End SyncLock
      End Function

      ''' <summary>
      ''' Takes a value array key and evaluates the trie node's entry index, if exists.
      ''' </summary>
      ''' <param name="parentTrieIndex">Is taken for the trie node's parent entry index value.</param>
      ''' <param name="key">Is takes as key value for the trie node's parent index value and result value.</param>
      ''' <returns>The trie node's index value if exists, otherwise -1.</returns>
      Public Function TryIndexOf(parentTrieIndex As Integer, key As TKey) As Integer
         SyncLock Me
            Return Me.TryIndexOfCore(parentTrieIndex, key, False)
         End SyncLock
      End Function

      Public Function TryIndexOf(parentTrieIndex As Integer, key As TKey, hashCode As Integer) As Integer
         SyncLock Me
            ' hashCode must equal GetHashCode(key), or an existing entry is not found.
            If Me._entries Is Nothing Then Return -1

            Dim length As Integer = Me._entries.Length
            Dim bucketIndex As Integer = Cache(Of TKey, TValue).GetBucketIndex(hashCode, parentTrieIndex, length)

            Return Me.GetEntryIndex(key, hashCode, bucketIndex, parentTrieIndex, False)
         End SyncLock
      End Function

      Public Function TryIndexOf(ParamArray keys As TKey()) As Integer
         SyncLock Me
            Return Me.TryIndexOfCore(-1, keys, False)
         End SyncLock
      End Function

      Public Function TryIndexOf(parentTrieIndex As Integer, ParamArray keys As TKey()) As Integer
         SyncLock Me
            Return Me.TryIndexOfCore(parentTrieIndex, keys, False)
         End SyncLock
      End Function

      ''' <summary>
      ''' Takes no lock, so external callers must hold SyncRoot. It stops at the first missing
      ''' segment, and for empty or Nothing keys it returns parentTrieIndex unchanged.
      ''' </summary>
      Public Function TryIndexOfCore(parentTrieIndex As Integer, keys As TKey(), renewLeasetime As Boolean) As Integer
         Dim cap As Integer = If(keys Is Nothing, 0, keys.Length)

         If Not cap = 0 Then
            For counter As Integer = 0 To cap - 1
               parentTrieIndex = Me.TryIndexOfCore(parentTrieIndex, keys(counter), renewLeasetime)
               If parentTrieIndex = -1 Then Return -1
            Next
         End If

         Return parentTrieIndex
      End Function

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Function TryIndexOfCore(parentTrieIndex As Integer, key As TKey, renewLeasetime As Boolean) As Integer
         If Me._entries Is Nothing Then Return -1

         Dim length As Integer = Me._entries.Length
         Dim keyHashCode As Integer = Cache(Of TKey, TValue).GetHashCode(key, Me._comparer)
         Dim bucketIndex As Integer = Cache(Of TKey, TValue).GetBucketIndex(keyHashCode, parentTrieIndex, length)

         Return Me.GetEntryIndex(key, keyHashCode, bucketIndex, parentTrieIndex, renewLeasetime)
      End Function

      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Protected Function TryIndexOfCore(parentTrieIndex As Integer, key As TKey, hashCode As Integer, renewLeasetime As Boolean) As Integer
         If Me._entries Is Nothing Then Return -1

         Dim length As Integer = Me._entries.Length
         Dim bucketIndex As Integer = Cache(Of TKey, TValue).GetBucketIndex(hashCode, parentTrieIndex, length)

         Return Me.GetEntryIndex(key, hashCode, bucketIndex, parentTrieIndex, renewLeasetime)
      End Function
   #End Region

   #Region "Private Methods"
      <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Private Sub UpdateEntry(entryIndex As Integer, length As Integer)
         ' Prepends the entry to its bucket for the given length, overwriting its old chain link,
         ' so every entry has to be relinked after _buckets is replaced.
         Dim bucketIndex As Integer = Cache(Of TKey, TValue).GetBucketIndex(Me._entries(entryIndex).HashCode, Me._entries(entryIndex).ParentEntryIndex, length)
         Me._entries(entryIndex).NextEntryIndex = Me._buckets(bucketIndex)
         Me._buckets(bucketIndex) = entryIndex
      End Sub

      ''' <summary>
      ''' Returns the next newer entry in the age chain of modes 2 and 3, or -1.
      ''' </summary>
      Private Function GetNewerChainEntryIndex(entryIndex As Integer) As Integer
         Dim lti As ObroFen.Common.LifetimeInfo = Me._entries(entryIndex).LTI
         If Me._ltiType = 2 Then Return DirectCast(lti, Common.Generic.LifetimeInfo(Of Common.SystemHelper.Void, ChainStruct)).Custom.PreviousSiblingIndex
         Return DirectCast(lti, Common.Generic.LifetimeInfo(Of Integer, ChainStruct)).Custom.PreviousSiblingIndex
      End Function
   #End Region

#Region "Public Properties"
      ''' <summary>
      ''' Evaluates the root entry's child with the passed-by-value atomic key. In case an entry marked by the passed-by-value atomic key doesn't exist, the default value of TValue is being returned.
      ''' </summary>
      ''' <param name="key">Specifies the the atomic key of the entry's child node.</param>
      ''' <returns>The concerned entry's value. If the concerned entry doesn't exist, the default value of TValue is being returned.</returns>
      ''' <remarks>Equals the setter but updates the entry's lease time, if existing.</remarks>
      Public Property Value(key As TKey) As TValue
         Get
            SyncLock Me
               ' A miss returns the default of TValue without creating an entry; a hit renews the
               ' lease.
               Dim entryIndex As Integer = Me.TryIndexOfCore(-1, key, True)

               Return If(entryIndex = -1, Nothing, Me._entries(entryIndex).Value)
            End SyncLock
         End Get
         Set(value As TValue)
            ' Assigning through this property always turns observation on.
            Me.Value(key, True) = value
         End Set
      End Property

      ''' <summary>
      ''' Evaluates the root entry's child with the passed-by-value atomic key. If the respective entry doesn't exist, it will be created.
      ''' </summary>
      ''' <param name="key">Specifies the the atomic key of the entry's child node.</param>
      ''' <param name="observe"><c>true</c> the concerned ncaching entry has to be observed automatically, else <c>false</c>.</param>
      Public WriteOnly Property Value(key As TKey, observe As Boolean) As TValue
         Set(value As TValue)
            SyncLock Me
               ' Creates the entry when missing; observe False ends any current observation.
               Dim index As Integer = Me.IndexOfCore(-1, key, False)
               Me._entries(index).Value = value
               Me.ObserveCore(index) = observe
            End SyncLock
         End Set
      End Property

      ''' <summary>
      ''' Evaluates the parent entry's child with the passed-by-value atomic key. In case an entry marked by the passed-by-value atomic key doesn't exist, the default value of TValue is being returned.
      ''' </summary>
      ''' <param name="parentTrieIndex">Specifies the trie index of the root entry of a subtree.</param>
      ''' <param name="key">Specifies the the atomic key of the parent entry's child node.</param>
      ''' <returns>The concerned entry's value. If the concerned entry doesn't exist, the default value of TValue is being returned.</returns>
      ''' <remarks>Equals the setter but updates the entry's lease time, if existing.</remarks>
      Public Property Value(parentTrieIndex As Integer, key As TKey) As TValue
         Get
            SyncLock Me
               Dim entryIndex As Integer = Me.TryIndexOfCore(parentTrieIndex, key, True)

               Return If(entryIndex = -1, Nothing, Me._entries(entryIndex).Value)
            End SyncLock
         End Get
         Set(value As TValue)
            Me.Value(parentTrieIndex, key, True) = value
         End Set
      End Property

      Public WriteOnly Property Value(parentTrieIndex As Integer, key As TKey, observe As Boolean) As TValue
         Set(value As TValue)
            SyncLock Me
               Dim index As Integer = Me.IndexOfCore(parentTrieIndex, key, False)
               Me._entries(index).Value = value
               Me.ObserveCore(index) = observe
            End SyncLock
         End Set
      End Property

      Public Property Value(keys As TKey()) As TValue
         Get
            SyncLock Me
               Dim entryIndex As Integer = Me.TryIndexOfCore(-1, keys, True)

               Return If(entryIndex = -1, Nothing, Me._entries(entryIndex).Value)
            End SyncLock
         End Get
         Set(value As TValue)
            Me.Value(keys, True) = value
         End Set
      End Property

      Public WriteOnly Property Value(keys As TKey(), observe As Boolean) As TValue
         Set(value As TValue)
            SyncLock Me
               Dim index As Integer
               Dim parentTrieIndex As Integer = -1
               index = Me.IndexOfCore(parentTrieIndex, keys, False)

               ' IndexOfCore gives -1 only for empty or Nothing keys; then nothing is assigned,
               ' not even the root value.
               If index <> -1 Then
                  Me._entries(index).Value = value
                  Me.ObserveCore(index) = observe
               End If

            End SyncLock
         End Set
      End Property

      Public Property Value(parentTrieIndex As Integer, keys As TKey()) As TValue
         Get
            SyncLock Me
               Dim entryIndex As Integer = Me.TryIndexOfCore(parentTrieIndex, keys, True)

               Return If(entryIndex = -1, Nothing, Me._entries(entryIndex).Value)
            End SyncLock
         End Get
         Set(value As TValue)
            Me.Value(parentTrieIndex, keys, True) = value
         End Set
      End Property

      Public WriteOnly Property Value(parentTrieIndex As Integer, keys As TKey(), observe As Boolean) As TValue
         Set(value As TValue)
            SyncLock Me
               Dim index As Integer = Me.IndexOfCore(parentTrieIndex, keys, False)
               If index <> -1 Then
                  Me._entries(index).Value = value
                  Me.ObserveCore(index) = observe
               End If
            End SyncLock
         End Set
      End Property

      Public Property Value(trieIndex As Integer) As TValue
         Get
            SyncLock Me
               If trieIndex = -1 Then
                  ' Trie index -1 is the root value, which is never observed or renewed.
                  Return Me._root.Value
               ElseIf Me.CheckTrieIndex(trieIndex) Then
                  Me.RenewLeaseTimeCore(trieIndex)
                  Return Me._entries(trieIndex).Value
               End If
               Return Nothing
            End SyncLock
         End Get
         Set(value As TValue)
            Me.Value(trieIndex, True) = value
         End Set
      End Property

      Public WriteOnly Property Value(trieIndex As Integer, observe As Boolean) As TValue
         Set(value As TValue)
            SyncLock Me
               ' The root takes the value but ignores observe; an invalid index is ignored.
               If trieIndex = -1 Then
                  Me._root.Value = value
               ElseIf Me.CheckTrieIndex(trieIndex) Then
                  Me._entries(trieIndex).Value = value
                  Me.ObserveCore(trieIndex) = observe
               End If
            End SyncLock
         End Set
      End Property
#End Region

   End Class
End Namespace
