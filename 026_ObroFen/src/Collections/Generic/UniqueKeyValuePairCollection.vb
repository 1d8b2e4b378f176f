' Keeps key/value pairs in which every key and every value is unique. The pairs sit in one dense,
' ordered array of entries that two separate hash tables index, one over keys and one over values,
' so a pair can be found from either side and also has a position. Each entry stores its key, its
' value, both hash codes and the next entry index in its key chain and its value chain. The two
' bucket arrays hold the chain heads, and all three arrays share one odd capacity chosen by
' Resize. Writers lock the instance, check the seal flag, probe both chains for duplicates, then
' append or relink, and they renumber every link before shifting entries with Array.Copy. Derived
' classes supply the comparers and the item conversion, while Keys, Values and enumeration return
' read-only views over the entries array captured when they start.
Imports System.Runtime.CompilerServices

Imports ObroFen.Common


Namespace Collections.Generic

''' <summary>Defines a collection.</summary>
''' <remarks>A collection where a key and a value can't be added twice (just like key and value pairs in standard Dictionary).</remarks>
Public MustInherit Class UniqueKeyValuePairCollection(Of TKey, TValue, TItem)
	Implements ICollection(Of TItem), Interfaces.ISealable

#Region "Private and protected fields"

	''' <summary>
	''' Number of live entries. They occupy _entries(0) to _entries(_count - 1) with no gaps, so an
	''' entry index is also the pair's position for GetAt, GetIndexOfKey, Move, RemoveAt and
	''' TryInsertAt.
	''' </summary>
	Private _count As Integer = 0
	''' <summary>
	''' Heads of the key hash chains: each slot holds an entry index, or -1 when the chain is empty,
	''' and the chain continues through Entry.NextKeyEntryIndex. A key's slot is (KeyHashCode And
	''' &amp;H7FFFFFFF) Mod _entries.Length, because this array always has the same length as
	''' _entries.
	''' </summary>
	Private _keyBuckets As Integer()
	''' <summary>
	''' Heads of the value hash chains, linked through Entry.NextValueEntryIndex and sized like
	''' _keyBuckets. Every live entry sits in exactly one key chain and one value chain.
	''' </summary>
	Private _valueBuckets As Integer()
	''' <summary>
	''' Entry storage whose length is the capacity. It is Nothing after construction and after Clear
	''' until the first write calls Resize, which is why every lookup checks it first.
	''' </summary>
	Private _entries As Entry()

	''' <summary>
	''' Only the writing members check this flag and return without changing anything when it is
	''' set. Readers ignore it.
	''' </summary>
	Private _isSealed As Boolean = False
	''' <summary>
	''' Key that Unseal must be given. Nothing means the collection either is not sealed or was
	''' sealed without a key and cannot be reopened.
	''' </summary>
	Private _unsealKey As Object = Nothing

#End Region

#Region "Constructors"

	''' <summary>Creates a new instance of UniqueKeyValuePairCollection class.</summary>
	Protected Sub New()
		' Starts with no arrays at all. The first write allocates them through Resize.
		Clear()
	End Sub

#End Region

#Region "Methods"

	''' <summary>Clears the collection.</summary>
	Public Overridable Sub Clear() Implements ICollection(Of TItem).Clear
		' A sealed collection keeps its contents and Clear returns without signalling it.
		If _isSealed Then Return	  ' DO NOTHING IF READONLY

		SyncLock Me
			_count = 0
			_keyBuckets = Nothing
			_valueBuckets = Nothing
			_entries = Nothing
		End SyncLock
	End Sub

	''' <summary>Copies the collection to an array.</summary>
	''' <param name="array">Array to copy collection to.</param>
	''' <param name="arrayIndex">Starting index at which values will be copied.</param>
	''' <remarks>(see concrete implementation)</remarks>
	Public Sub CopyTo(ByVal array As TItem(), ByVal arrayIndex As Integer) Implements ICollection(Of TItem).CopyTo
		SyncLock Me
			' Copies two entries per pass. The loop bound _count - 2 keeps index + 1 inside the
			' live range.
			If arrayIndex = 0 Then
				' Optimize the faster case

				For index As Integer = 0 To _count - 2 Step 2
					array(index) = ConvertToItem(index)
					array(index + 1) = ConvertToItem(index + 1)
				Next

				' Copies the odd tail: with _count = 5 the loop copies positions 0 to 3 and this
				' copies 4. With _count = 0 the loop does not run and the test is false, so
				' nothing is written.
				If (_count And 1) = 1 Then array(_count - 1) = ConvertToItem(_count - 1)
			Else
				' The general loop

				For index As Integer = 0 To _count - 2 Step 2
					' Same unrolled copy, with each position offset by arrayIndex. A destination
					' that is too short fails with the array's own index exception.
					array(index + arrayIndex) = ConvertToItem(index)
					array(index + 1 + arrayIndex) = ConvertToItem(index + 1)
				Next

				If (_count And 1) = 1 Then array(_count - 1 + arrayIndex) = ConvertToItem(_count - 1)
			End If
		End SyncLock
	End Sub

	''' <summary>Gets the enumerator.</summary>
	''' <returns>Returns an IEnumerator.</returns>
	Public Overridable Function GetEnumerator() As IEnumerator(Of TItem) Implements IEnumerable(Of TItem).GetEnumerator
		' Builds a new read-only view over the shared delegates on every call. The view reads
		' entries through the derived ConvertToItem and answers Contains through the derived
		' Contains.
		Dim itemCollection As Collection(Of TItem) = New Collection(Of TItem)(Me, _fnConvertToItem, _fnContains)
		Return itemCollection.GetEnumerator()
	End Function

	''' <summary>Gets the enumerator.</summary>
	''' <returns>Returns an IEnumerator.</returns>
	Private Function GetIEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
		Return GetEnumerator()
	End Function

#End Region

#Region "Properties"

	''' <summary>Gets the count.</summary>
	Public ReadOnly Property Count As Integer Implements ICollection(Of TItem).Count
		Get
			Return _count
		End Get
	End Property

	''' <summary>Gets a value indicating whether the collection is read only.</summary>
	Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of TItem).IsReadOnly
		Get
			Return _isSealed
		End Get
	End Property

	''' <summary>Gets a value indicating whether the collection can be unsealed.</summary>
	Public ReadOnly Property CanUnseal As Boolean Implements Interfaces.ISealable.CanUnseal
		Get
			' Unsealing is possible only while a non-Nothing key is stored, which Seal(unsealKey)
			' sets.
			Return _unsealKey IsNot Nothing
		End Get
	End Property

	''' <summary>Gets a value indicating whether the collection is sealed (readonly).</summary>
	Public ReadOnly Property IsSealed As Boolean Implements Interfaces.ISealable.IsSealed
		Get
			Return _isSealed
		End Get
	End Property

	''' <summary>Seals the key value pair collection (makes it readonly).</summary>
	Public Sub Seal() Implements Interfaces.ISealable.Seal
		' Leaves _unsealKey alone. After an unseal, or on a collection never sealed with a key,
		' _unsealKey is Nothing, so this seal cannot be undone. If the collection is already
		' sealed with a key, that key still works.
		_isSealed = True
	End Sub

	''' <summary>Seals the key value pair collection (makes it readonly).</summary>
	''' <param name="unsealKey">Unseal key.</param>
	Public Sub Seal(unsealKey As Object) Implements Interfaces.ISealable.Seal
		' Sealing an already sealed collection is ignored, so the first unseal key cannot be
		' replaced.
		If Not _isSealed Then
			_isSealed = True
			_unsealKey = unsealKey
		End If
	End Sub

	''' <summary>Unseals the key value pair collection (makes it writeable again).</summary>
	Public Sub Unseal(key As Object) Implements Interfaces.ISealable.Unseal
		' With no comparer the shared Equals compares through key.Equals(_unsealKey). A Nothing
		' key or a non-matching key leaves the collection sealed and raises no error.
		If (_isSealed) AndAlso (key IsNot Nothing) AndAlso (Equals(key, _unsealKey, Nothing)) Then
			_unsealKey = Nothing
			_isSealed = False
		End If
	End Sub

#End Region

#Region " KeyValue pair BUSINESS "

	''' <summary>Gets the capacity.</summary>
	Public ReadOnly Property Capacity As Integer
		Get
			' Also the length of both bucket arrays. It is 0 before the first write and after
			' Clear.
			If _entries IsNot Nothing Then Return _entries.Length

			Return 0
		End Get
	End Property


	' =============================================================================================
	'		Public Methods
	' =============================================================================================
	#Region " Public Methods "

	''' <summary>Checks to see if the specified key is included in the collection.</summary>
	''' <param name="key">Key to check.</param>
	''' <returns>Returns true if found.</returns>
	Public Function ContainsKey(key As TKey) As Boolean
		SyncLock Me		  ' Make operation thread-safe
			' A Nothing key hashes to NullHashCode, so a Nothing key can be stored and found like
			' any other key.
			Dim hashCode As Integer = GetHashCode(key, GetKeyComparer())
			Dim found As Integer = -1
			' found receives the chain predecessor, which is not needed here. Only -1 or not -1
			' matters.
			Return GetEntryIndex(key, hashCode, found) <> -1
		End SyncLock
	End Function

	''' <summary>Checks to see if the specified value is included in the collection.</summary>
	''' <param name="value">Value to check.</param>
	''' <returns>Returns true if found.</returns>
	Public Function ContainsValue(value As TValue) As Boolean
		SyncLock Me		  ' Make operation thread-safe
			Dim hashCode As Integer = GetHashCode(value, GetValueComparer())
			Dim found As Integer = -1
			Return GetEntryIndex(value, hashCode, found) <> -1
		End SyncLock
	End Function

	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Private Function ConvertToItem(entryIndex As Integer) As TItem
		' Reads the live _entries, unlike the view delegates, which read a captured array.
		Return ConvertToItem(_entries(entryIndex).Key, _entries(entryIndex).Value)
	End Function

	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Private Shared Function CreateBuckets(length As Integer) As Integer()
		' Builds a bucket array in which every slot is -1, the empty-chain marker, filling two
		' slots per pass.
		Dim buckets As Integer() = CType(Array.CreateInstance(GetType(Integer), length), Integer())

		' Initialize the buckets to -1
		For index As Integer = 0 To length - 2 Step 2
			buckets(index) = -1
			buckets(index + 1) = -1
		Next

		' Sets the last slot, which the pair loop skips when length is odd, as every capacity in
		' Resize's table is. length must be at least 1.
		buckets(length - 1) = -1

		Return buckets
	End Function

	''' <summary>
	''' Equality used by every chain walk. The comparer decides if one is given. Otherwise
	''' x.Equals(y) decides, and when x is Nothing the result is true if y is Nothing or y reports
	''' itself equal to Nothing.
	''' </summary>
	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Protected Shared Function Equals(Of T)(x As T, y As T, comparer As IEqualityComparer(Of T)) As Boolean
		If comparer IsNot Nothing Then
			Return comparer.Equals(x, y)
		End If

		If x IsNot Nothing Then
			Return x.Equals(y)
		End If

		Return (y Is Nothing) OrElse y.Equals(Nothing)
	End Function

	''' <summary>
	''' Unlinks entryIndex from one chain by searching that chain for the entry's currently stored
	''' key or value, so it must run before that field is overwritten. Because keys and values are
	''' unique, the first match is entryIndex itself and previousEntryIndex is its predecessor.
	''' </summary>
	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Private Sub Free(Of T)(entryProperties As EntryProperties(Of T), entryIndex As Integer, length As Integer)
		Dim value As T = entryProperties.Value(Me, entryIndex)
		Dim hashCode As Integer = GetHashCode(value, entryProperties.GetComparer(Me))
		' The mask clears the sign bit so Mod never yields a negative slot: a hash of -5 masks to
		' 2147483643, and 2147483643 Mod 7 = 4.
		Dim bucketIndex As Integer = (hashCode And &H7FFFFFFF) Mod length
		Dim previousEntryIndex As Integer

		' Called only for its ByRef predecessor, so the returned index is discarded.
		Call GetEntryIndex(entryProperties, value, hashCode, bucketIndex, previousEntryIndex)
		Call Free(entryProperties, entryIndex, previousEntryIndex, bucketIndex)
	End Sub

	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Private Sub Free(Of T)(entryProperties As EntryProperties(Of T), entryIndex As Integer, previousEntryIndex As Integer, bucketIndex As Integer)
		' If the entry heads its chain, the bucket takes the entry's successor. Otherwise the
		' predecessor skips over it. The entry's own next link is left as is, and callers
		' overwrite it when relinking.
		If (previousEntryIndex = -1) Then
			entryProperties.GetBuckets(Me)(bucketIndex) = entryProperties.NextEntryIndex(Me, entryIndex)
		Else
			entryProperties.NextEntryIndex(Me, previousEntryIndex) = entryProperties.NextEntryIndex(Me, entryIndex)
		End If
	End Sub

	''' <summary>Retrieves at specified index.</summary>
	''' <param name="index">Index.</param>
	Public Function GetAt(index As Integer) As KeyValuePair(Of TKey, TValue)
		If (index < 0) OrElse (index >= _count) Then Throw New ArgumentException("Value out of range.", "index")

		Return New KeyValuePair(Of TKey, TValue)(_entries(index).Key, _entries(index).Value)
	End Function

	''' <summary>
	''' Walks the key chain or the value chain, whichever entryProperties selects, and returns the
	''' matching entry index or -1. previousEntryIndex is left untouched when there are no entries
	''' yet.
	''' </summary>
	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Private Function GetEntryIndex(Of T)(entryProperties As EntryProperties(Of T), value As T, hashCode As Integer, bucketIndex As Integer, ByRef previousEntryIndex As Integer) As Integer
		' Note: no modification to this collection is necessary.
		If _entries IsNot Nothing Then
			Dim buckets As Integer() = entryProperties.GetBuckets(Me)
			Dim i As Integer = buckets(bucketIndex)
			Dim comparer As IEqualityComparer(Of T) = entryProperties.GetComparer(Me)

			' A result with predecessor -1 means the match heads its chain, which Free uses to
			' decide between updating the bucket and updating a link.
			previousEntryIndex = -1

			While (i <> -1)
				' Compares the stored hash first, so that Equals runs only on entries that could
				' match.
				If (entryProperties.HashCode(Me, i) = hashCode) AndAlso Equals(value, entryProperties.Value(Me, i), comparer) Then Return i

				previousEntryIndex = i
				i = entryProperties.NextEntryIndex(Me, i)
			End While
		End If

		Return -1
	End Function

	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Protected Function GetEntryIndex(key As TKey, hashCode As Integer, ByRef previousEntryIndex As Integer) As Integer
		' With no storage the key is absent and has no predecessor.
		If _entries Is Nothing Then
			previousEntryIndex = -1

			Return -1
		End If

		' Derives the bucket from the current capacity. The overload below trusts a bucket index
		' the caller computed, so that index must use the current length: after a Resize, writers
		' recompute their bucket indices for this reason.
		Return GetEntryIndex(key, hashCode, (hashCode And &H7FFFFFFF) Mod _entries.Length, previousEntryIndex)
	End Function

	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Protected Function GetEntryIndex(key As TKey, hashCode As Integer, bucketIndex As Integer, ByRef previousEntryIndex As Integer) As Integer
		' Note: no modification to this collection is necessary.
		If (_entries IsNot Nothing) Then
			' Walks only the key chain. previousEntryIndex ends as the entry visited just before
			' the match, or -1 when the match is the head.
			Dim i As Integer = _keyBuckets(bucketIndex)
			Dim comparer As IEqualityComparer(Of TKey) = GetKeyComparer()

			previousEntryIndex = -1

			While i <> -1
				If (_entries(i).KeyHashCode = hashCode) AndAlso Equals(key, _entries(i).Key, comparer) Then Return i

				previousEntryIndex = i
				i = _entries(i).NextKeyEntryIndex
			End While
		End If

		Return -1
	End Function

	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Protected Function GetEntryIndex(value As TValue, valueHashCode As Integer, ByRef previousEntryIndex As Integer) As Integer
		If _entries Is Nothing Then
			previousEntryIndex = -1

			Return -1
		End If

		' Same as the key lookup, but for the value chain.
		Return GetEntryIndex(value, valueHashCode, (valueHashCode And &H7FFFFFFF) Mod _entries.Length, previousEntryIndex)
	End Function

	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Protected Function GetEntryIndex(value As TValue, valueHashCode As Integer, bucketIndex As Integer, ByRef previousEntryIndex As Integer) As Integer
		' Note: no modification to this collection is necessary.
		If (_entries IsNot Nothing) Then
			' The value chain runs through NextValueEntryIndex and is independent of the key chain
			' of the same entry.
			Dim i As Integer = _valueBuckets(bucketIndex)
			Dim comparer As IEqualityComparer(Of TValue) = GetValueComparer()

			previousEntryIndex = -1

			While i <> -1
				If (_entries(i).ValueHashCode = valueHashCode) AndAlso Equals(value, _entries(i).Value, comparer) Then Return i

				previousEntryIndex = i
				i = _entries(i).NextValueEntryIndex
			End While
		End If

		Return -1
	End Function

	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Protected Shared Function GetHashCode(Of T)(obj As T, comparer As IEqualityComparer(Of T)) As Integer
		' Nothing always hashes to the shared NullHashCode. Other objects use the derived class's
		' comparer, or their own GetHashCode when that comparer is Nothing.
		If obj Is Nothing Then
			Return NullHashCode
		ElseIf comparer Is Nothing Then
			Return obj.GetHashCode()
		Else
			Return comparer.GetHashCode(obj)
		End If
	End Function

	''' <summary>Gets the index of a key inside the collection.</summary>
	''' <param name="key">Key.</param>
	Public Function GetIndexOfKey(key As TKey) As Integer
		' Note: no modification to this collection is necessary.
		SyncLock Me
			Dim hashCode As Integer = GetHashCode(key, GetKeyComparer())
			Dim found As Integer = -1
			' The entry index doubles as the pair's position, and -1 means absent.
			Return GetEntryIndex(key, hashCode, found)
		End SyncLock
	End Function

	''' <summary>Gets the index of a value inside the collection.</summary>
	''' <param name="value">Value.</param>
	Public Function GetIndexOfValue(value As TValue) As Integer
		' Note: no modification to this collection is necessary.
		SyncLock Me
			Dim hashCode As Integer = GetHashCode(value, GetValueComparer())
			Dim found As Integer = -1
			' Same as GetIndexOfKey, but searched by value.
			Return GetEntryIndex(value, hashCode, found)
		End SyncLock
	End Function

	''' <summary>Retrieves the key at specified index.</summary>
	''' <param name="index">Index.</param>
	Public Function GetKeyAt(ByVal index As Integer) As TKey
		' Note: no modification to this collection is necessary.
		SyncLock Me
			' Check the index
			If (index < 0) OrElse (index >= _count) Then Throw New ArgumentException("Value out of range.", "index")

			' Return the key 
			Return _entries(index).Key
		End SyncLock
	End Function

	''' <summary>Retrieves the value at specified index.</summary>
	''' <param name="index">Index.</param>
	Public Function GetValueAt(ByVal index As Integer) As TValue
		' Note: no modification to this collection is necessary.
		SyncLock Me
			' Check the index
			If (index < 0) OrElse (index >= _count) Then Throw New ArgumentException("Value out of range.", "index")

			' Return the value
			Return _entries(index).Value
		End SyncLock
	End Function

	''' <summary>
	''' Reverse lookup that serves as the default property, so indexing the collection by a value
	''' yields its key. A missing value yields Nothing (the default TKey), which looks the same as a
	''' stored default key, and TryGetKey tells the two apart.
	''' </summary>
	Default Public ReadOnly Property Key(currentValue As TValue) As TKey
		Get
			'Note: no modification to this collection is necessary.
			SyncLock Me
				Dim found As Integer = -1
				Dim index As Integer = GetEntryIndex(currentValue, GetHashCode(currentValue, GetValueComparer()), found)

				If index <> -1 Then
					Return _entries(index).Key
				End If

				Return Nothing
			End SyncLock
		End Get
	End Property

	''' <summary>Gets the keys.</summary>
	''' <remarks>(see concrete implementation)</remarks>
	Public Overridable ReadOnly Property Keys As ICollection(Of TKey)
		Get
			' Each read builds a fresh read-only view. Its Contains delegates to ContainsKey.
			Return New Collection(Of TKey)(Me, _fnGetKey, _fnContainsKey)
		End Get
	End Property

	''' <summary>Moves current entry from one position to another.</summary>
	''' <param name="oldIndex">Old index.</param>
	''' <param name="newIndex">New index.</param>
	Public Overridable Sub Move(ByVal oldIndex As Integer, ByVal newIndex As Integer)
		SyncLock Me
			' Both indices are checked before the seal, so a bad index throws even on a sealed
			' collection. A valid move on a sealed collection just returns.
			If (oldIndex < 0) OrElse (oldIndex >= _count) Then Throw New ArgumentException("Value out of range.", "oldIndex")
			If (newIndex < 0) OrElse (newIndex >= _count) Then Throw New ArgumentException("Value out of range.", "newIndex")
			If _isSealed Then Return	  ' DO NOTHING IF READONLY

			' Bucket slots below are computed with this capacity, the same modulus used when the
			' entries were linked.
			Dim length As Integer = _entries.Length
			Dim shiftStart As Integer
			Dim shiftEnd As Integer
			Dim shiftStartOld As Integer
			Dim shiftEndOld As Integer
			Dim shiftOffset As Integer

			' Forward move, for example oldIndex 1, newIndex 4: entries 2 to 4 slide down to 1 to
			' 3, so links into the range get offset -1 and links to 1 become 4.
			If oldIndex < newIndex Then
				shiftStartOld = oldIndex + 1
				shiftEndOld = oldIndex
				shiftStart = oldIndex
				shiftEnd = newIndex
				shiftOffset = -1
			ElseIf oldIndex > newIndex Then
				shiftStartOld = newIndex
				shiftEndOld = newIndex + 1
				shiftStart = newIndex
				shiftEnd = oldIndex
				shiftOffset = 1
			Else
				' oldIndex equal to newIndex changes nothing.
				Return	  'DO NOTHING	(No shift needed)
			End If

			Dim movedEntry As Entry

			' Note: During operations, the collection will be in intermediate state but since we are a lock
			' it does not matter
			For index As Integer = 0 To shiftStart - 2 Step 2
				' Entries below shiftStart keep their position. Only their next links that point
				' into the moving range are renumbered.
				UpdateEntry(index, oldIndex, newIndex, shiftStart, shiftEnd, shiftOffset)
				UpdateEntry(index + 1, oldIndex, newIndex, shiftStart, shiftEnd, shiftOffset)
			Next

			' Picks up the entry at shiftStart - 1 left by the pair loop when shiftStart is odd.
			If (shiftStart And 1) = 1 Then UpdateEntry(shiftStart - 1, oldIndex, newIndex, shiftStart, shiftEnd, shiftOffset)
			' A bucket head naming the moved entry is parked at -2 while the range is renumbered,
			' then set to newIndex.
			Dim movedKeyBucketIndex As Integer = (_entries(oldIndex).KeyHashCode And &H7FFFFFFF) Mod length
			Dim movedValueBucketIndex As Integer = (_entries(oldIndex).ValueHashCode And &H7FFFFFFF) Mod length
			' The marker -2 is neither an entry index nor the -1 chain end, so
			' UpdateBucketAndEntry never mistakes a parked head for an entry it visits.
			If _keyBuckets(movedKeyBucketIndex) = oldIndex Then _keyBuckets(movedKeyBucketIndex) = -2
			If _valueBuckets(movedValueBucketIndex) = oldIndex Then _valueBuckets(movedValueBucketIndex) = -2
			' Entries from shiftStart to shiftEnd are the ones changing position, so a bucket head
			' naming one of them must be renumbered too. The loop is unrolled by two, and runs
			' downward when moving backward so a renumbered head always names a visited entry.
			For index As Integer = shiftStart To shiftEnd - 1 Step 2
				' For a backward move the index is mirrored to run downward: with shiftStart 1 and
				' shiftEnd 4, index 1 visits 4 and 3, and index 3 visits 2 and 1.
				UpdateBucketAndEntry(If(shiftOffset < 0, index, shiftStart + shiftEnd - index), length, oldIndex, newIndex, shiftStart, shiftEnd, shiftOffset)
				UpdateBucketAndEntry(If(shiftOffset < 0, index + 1, shiftStart + shiftEnd - index - 1), length, oldIndex, newIndex, shiftStart, shiftEnd, shiftOffset)
			Next

			' When shiftEnd - shiftStart is even the range has an odd count, and the pair loop
			' leaves shiftEnd (forward) or shiftStart (backward).
			If ((shiftEnd - shiftStart) And 1) = 0 Then UpdateBucketAndEntry(If(shiftOffset < 0, shiftEnd, shiftStart), length, oldIndex, newIndex, shiftStart, shiftEnd, shiftOffset)
			' The moved entry's head is set only after the whole range is visited, so no
			' renumbered head can collide with it.
			If _keyBuckets(movedKeyBucketIndex) = -2 Then _keyBuckets(movedKeyBucketIndex) = newIndex
			If _valueBuckets(movedValueBucketIndex) = -2 Then _valueBuckets(movedValueBucketIndex) = newIndex
			' Entries above shiftEnd keep their position too, and only their links into the range
			' change.
			For index As Integer = shiftEnd + 1 To _count - 2 Step 2
				UpdateEntry(index, oldIndex, newIndex, shiftStart, shiftEnd, shiftOffset)
				UpdateEntry(index + 1, oldIndex, newIndex, shiftStart, shiftEnd, shiftOffset)
			Next

			' Covers the last entry when the count of entries above shiftEnd, which is _count - 1
			' - shiftEnd, is odd.
			If ((_count - shiftEnd) And 1) = 0 Then UpdateEntry(_count - 1, oldIndex, newIndex, shiftStart, shiftEnd, shiftOffset)

			' Copied after its links were renumbered, so the entry carries the new numbering to
			' its new slot.
			movedEntry = _entries(oldIndex)

			'Shift
			Array.Copy(_entries, shiftStartOld, _entries, shiftEndOld, Math.Abs(oldIndex - newIndex))

			' For Move(1, 4) the copy moves entries 2 to 4 into 1 to 3, and the saved entry fills
			' 4. For Move(4, 1) entries 1 to 3 go to 2 to 4, and the saved entry fills 1.
			_entries(newIndex) = movedEntry
		End SyncLock
	End Sub

	''' <summary>Removes the item at specified index.</summary>
	''' <param name="index">Index.</param>
	''' <remarks>Returns true if removed, false otherwise.</remarks>
	Public Overridable Function RemoveAt(ByVal index As Integer) As Boolean
		SyncLock Me
			' The position must be a live entry, and capacity slots beyond _count are rejected.
			If (index < 0) OrElse (index >= _count) Then Throw New ArgumentException("Value out of range.", "index")

			Dim length As Integer = _entries.Length
			Dim keyHashCode As Integer = GetHashCode(_entries(index).Key, GetKeyComparer())
			Dim keyBucketIndex As Integer = (keyHashCode And &H7FFFFFFF) Mod length
			Dim previousKeyEntryIndex As Integer
			Dim valueHashCode As Integer
			Dim valueBucketIndex As Integer
			Dim previousValueEntryIndex As Integer

			' Finds the entry through its own key chain to obtain its predecessor. The method
			' returns False if the chain does not lead back to this index.
			If index <> GetEntryIndex(_entries(index).Key, keyHashCode, keyBucketIndex, previousKeyEntryIndex) Then Return False

			valueHashCode = GetHashCode(_entries(index).Value, GetValueComparer())
			valueBucketIndex = (valueHashCode And &H7FFFFFFF) Mod length

			' The value chain is walked the same way, so both predecessors are known before
			' unlinking.
			If index <> GetEntryIndex(_entries(index).Value, valueHashCode, valueBucketIndex, previousValueEntryIndex) Then Return False

			Return RemoveAt(index, keyBucketIndex, previousKeyEntryIndex, valueBucketIndex, previousValueEntryIndex)
		End SyncLock
	End Function

	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Protected Function RemoveAt(entryIndex As Integer, ByVal keyBucketIndex As Integer, ByVal previousKeyEntryIndex As Integer, ByVal valueBucketIndex As Integer, ByVal previousValueEntryIndex As Integer) As Boolean
		' A sealed collection reports False, which also makes RemoveKey and RemoveValue return
		' False.
		If _isSealed Then Return False	 ' DO NOTHING IF READONLY

		' Unlinks from both chains first, so while the range is renumbered no bucket or link still
		' names the removed index.
		Free(KeyEntryProperties.Instance, entryIndex, previousKeyEntryIndex, keyBucketIndex)
		Free(ValueEntryProperties.Instance, entryIndex, previousValueEntryIndex, valueBucketIndex)

		_count -= 1

		' Removing the last entry needs no shift and no renumbering.
		If entryIndex < _count Then
			' Shift remaining entries backwards
			Dim length As Integer = _entries.Length
			Dim shiftStart As Integer = entryIndex
			' shiftEnd is the new count, which is the old index of the last entry. Every link from
			' entryIndex + 1 up to it drops by one.
			Dim shiftEnd As Integer = _count

			' Note: During operations, the collection will be in intermediate state but since we are a lock
			' it does not matter
			For index As Integer = 0 To shiftStart - 2 Step 2
				' -2 for oldEntryIndex and newEntryIndex never equals a link (links are indices or
				' -1), so only the range shift applies.
				UpdateEntry(index, -2, -2, shiftStart, shiftEnd, -1)
				UpdateEntry(index + 1, -2, -2, shiftStart, shiftEnd, -1)
			Next

			If (shiftStart And 1) = 1 Then UpdateEntry(shiftStart - 1, -2, -2, shiftStart, shiftEnd, -1)
			' Starts at shiftStart + 1, because the removed entry is discarded. The loop runs
			' upward so that a head renumbered from i to i - 1 names an entry already visited or
			' the freed slot. Example: with 5 entries, removing 1 visits 2 and 3 here and 4 on the
			' next line.
			For index As Integer = shiftStart + 1 To shiftEnd - 1 Step 2
				UpdateBucketAndEntry(index, length, -2, -2, shiftStart, shiftEnd, -1)
				UpdateBucketAndEntry(index + 1, length, -2, -2, shiftStart, shiftEnd, -1)
			Next

			' Picks up shiftEnd when the number of moving entries, shiftEnd - shiftStart, is odd.
			If ((shiftEnd - shiftStart) And 1) = 1 Then UpdateBucketAndEntry(shiftEnd, length, -2, -2, shiftStart, shiftEnd, -1)

			' Slides the survivors down over the removed slot, and their links already use the new
			' numbering.
			Array.Copy(_entries, entryIndex + 1, _entries, entryIndex, _count - entryIndex)
		End If

		' After the shift this slot holds a stale copy of the old last entry, or the removed entry
		' itself when that was last. Clearing it drops its key and value references.
		_entries(_count) = Nothing

		Return True
	End Function

	''' <summary>Removes a key (and the associated value) from the collection.</summary>
	''' <param name="key">Key.</param>
	''' <remarks>Returns true if key was found and removed. False otherwise.</remarks>
	Public Overridable Function RemoveKey(key As TKey) As Boolean
		SyncLock Me
			' The length test also covers a cleared collection, whose arrays are Nothing.
			Dim length As Integer = If(_entries Is Nothing, 0, _entries.Length)

			If length = 0 Then Return False	'EMPTY COLLECTION, Nothing TO DO

			Dim keyHashCode As Integer = GetHashCode(key, GetKeyComparer())
			Dim keyBucketIndex As Integer = (keyHashCode And &H7FFFFFFF) Mod length
			Dim previousKeyEntryIndex As Integer
			Dim keyEntryIndex As Integer = GetEntryIndex(key, keyHashCode, keyBucketIndex, previousKeyEntryIndex)

			If keyEntryIndex = -1 Then Return False	'ITEM NOT FOUND, Nothing TO DO

			' Despite its name, this variable holds the value bucket index and is passed to
			' RemoveAt as one.
			Dim valueHashCode As Integer = (GetHashCode(_entries(keyEntryIndex).Value, GetValueComparer()) And &H7FFFFFFF) Mod length
			Dim valueEntryIndex As Integer = _valueBuckets(valueHashCode)
			Dim previousValueEntryIndex As Integer = -1

			While valueEntryIndex <> -1
				' Matches by entry index rather than by value equality, finding the same entry's
				' position in the value chain along with its predecessor.
				If valueEntryIndex = keyEntryIndex Then Return RemoveAt(keyEntryIndex, keyBucketIndex, previousKeyEntryIndex, valueHashCode, previousValueEntryIndex)

				previousValueEntryIndex = valueEntryIndex
				valueEntryIndex = _entries(valueEntryIndex).NextValueEntryIndex
			End While

			' Reached only if the entry is missing from its value chain. Nothing is removed in
			' that case.
			Return False
		End SyncLock
	End Function

	''' <summary>Removes a value (and the associated key) from the collection.</summary>
	''' <param name="value">Value.</param>
	''' <remarks>Returns true if key was found and removed. False if the value was not found.</remarks>
	Public Overridable Function RemoveValue(value As TValue) As Boolean
		SyncLock Me
			Dim length As Integer = If(_entries Is Nothing, 0, _entries.Length)

			If length = 0 Then Return False	'EMPTY COLLECTION, Nothing TO DO

			Dim valueHashCode As Integer = GetHashCode(value, GetValueComparer())
			Dim valueBucketIndex As Integer = (valueHashCode And &H7FFFFFFF) Mod length
			Dim previousValueEntryIndex As Integer
			Dim valueEntryIndex As Integer = GetEntryIndex(value, valueHashCode, valueBucketIndex, previousValueEntryIndex)

			If valueEntryIndex = -1 Then Return False	'ITEM NOT FOUND, Nothing TO DO

			' Holds the key bucket index. The walk below finds this entry's key predecessor by
			' index.
			Dim keyHashCode As Integer = (GetHashCode(_entries(valueEntryIndex).Key, GetKeyComparer()) And &H7FFFFFFF) Mod length
			Dim keyEntryIndex As Integer = _keyBuckets(keyHashCode)
			Dim previousKeyEntryIndex As Integer = -1

			While keyEntryIndex <> -1
				If keyEntryIndex = valueEntryIndex Then Return RemoveAt(valueEntryIndex, keyHashCode, previousKeyEntryIndex, valueBucketIndex, previousValueEntryIndex)

				previousKeyEntryIndex = keyEntryIndex
				keyEntryIndex = _entries(keyEntryIndex).NextKeyEntryIndex
			End While

			Return False
		End SyncLock
	End Function

	''' <summary>
	''' Grows storage and rehashes, returning the new capacity. Every array is replaced, so callers
	''' must recompute bucket indices afterwards.
	''' </summary>
	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Protected Function Resize() As Integer
		Dim newSize As Integer

		If _entries Is Nothing Then
			_entries = New Entry(2) {}
			' The first allocation has 3 slots with empty chains, built inline instead of through
			' CreateBuckets.
			_keyBuckets = New Integer(2) {-1, -1, -1}
			_valueBuckets = New Integer(2) {-1, -1, -1}

			Return 3
		Else
			Dim length As Integer = _entries.Length

			' Each capacity in the table is odd and a bit over twice the previous one: a full
			' table of 7 grows to 17 and every entry is rehashed Mod 17.
			Select Case length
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
					newSize = 89834777
				Case 89834777
					newSize = 179669557
				Case 179669557
					newSize = 359339171
				Case 359339171
					newSize = 718678369
				Case 718678369
					newSize = 1437356741
				Case 1437356741
					' After 1437356741 the next step is Integer.MaxValue.
					newSize = Integer.MaxValue
			End Select

			' Fresh all -1 bucket arrays, so every entry is relinked from scratch.
			_keyBuckets = CreateBuckets(newSize)
			_valueBuckets = CreateBuckets(newSize)

			Dim entries As Entry() = CType(Array.CreateInstance(GetType(Entry), newSize), Entry())

			' Entries keep their positions, and only their chain links are rebuilt below.
			Array.Copy(_entries, entries, _entries.Length)
			_entries = entries

			' Each entry is pushed onto the heads of its new chains, so chains end up reversed,
			' which lookups do not depend on.
			For index As Integer = 0 To _count - 2 Step 2
				UpdateEntry(index, newSize)
				UpdateEntry(index + 1, newSize)
			Next

			' Every call site in this class grows a non-empty table only when _count equals a
			' capacity from the table, and all of those are odd. The pair loop therefore stops one
			' short, and this line links the last entry exactly once.
			UpdateEntry(_count - 1, newSize)

			Return newSize
		End If
	End Function

	''' <summary>Sets the pair key/value at specified index (it may move)</summary>
	''' <param name="index">Index.</param>
	''' <param name="key">Key.</param>
	''' <param name="value">Value.</param>
	''' <remarks>Returns true if key/value at specified index changed.</remarks>
	Protected Overridable Function SetAt(index As Integer, key As TKey, value As TValue) As Boolean
		SyncLock Me
			' Sealed collections return False before the index is even checked.
			If _isSealed Then Return False	 ' DO NOTHING IF READONLY

			Dim length As Integer

			' index may equal _count, meaning append, but not exceed it.
			If (index < 0) OrElse (index > _count) Then Throw New ArgumentException("Value out of range.", "index")

			' Appending goes through SetValue in adding mode. It throws if the key or value exists
			' elsewhere and returns True unchanged if the identical pair already exists.
			If index = _count Then Return SetValue(key, value, True)	'Set NOT Modify

			length = _entries.Length

			Dim keyHashCode As Integer = GetHashCode(key, GetKeyComparer())
			Dim keyBucketIndex As Integer = (keyHashCode And &H7FFFFFFF) Mod length
			Dim keyEntryIndex As Integer
			Dim valueHashCode As Integer = GetHashCode(value, GetValueComparer())
			Dim valueBucketIndex As Integer = (valueHashCode And &H7FFFFFFF) Mod length
			Dim valueEntryIndex As Integer

			' A literal passed ByRef goes to a temporary, so the predecessor is discarded here.
			keyEntryIndex = GetEntryIndex(key, keyHashCode, keyBucketIndex, -1)
			valueEntryIndex = GetEntryIndex(value, valueHashCode, valueBucketIndex, -1)

			' A key or value already stored at index itself is allowed, so SetAt(i, sameKey,
			' newValue) replaces just the value. A key or value held by any other entry throws.
			If (keyEntryIndex <> -1) AndAlso (keyEntryIndex <> index) Then Throw New ArgumentException("Key or value already exists.")
			If (valueEntryIndex <> -1) AndAlso (valueEntryIndex <> index) Then Throw New ArgumentException("Key or value already exists.")

			'remove index
			Free(KeyEntryProperties.Instance, index, length)
			' Both unlinks find the entry through its old stored key and value, so they must come
			' before the fields are overwritten below.
			Free(ValueEntryProperties.Instance, index, length)

			'(Re)add index
			_entries(index).KeyHashCode = keyHashCode
			' The entry keeps its position and is pushed onto the heads of the chains for its new
			' key and value.
			_entries(index).Key = key
			_entries(index).NextKeyEntryIndex = _keyBuckets(keyBucketIndex)
			_keyBuckets(keyBucketIndex) = index

			_entries(index).ValueHashCode = valueHashCode
			_entries(index).Value = value
			_entries(index).NextValueEntryIndex = _valueBuckets(valueBucketIndex)
			_valueBuckets(valueBucketIndex) = index

			Return True
		End SyncLock
	End Function

	''' <summary>Sets (or updates) the pair key/value.</summary>
	''' <param name="key">Key.</param>
	''' <param name="value">Value.</param>
	''' <remarks>Returns true if key/value was set.</remarks>
	Protected Overridable Function SetKey(value As TValue, key As TKey) As Boolean
		SyncLock Me
			If _isSealed Then Return False	 ' DO NOTHING IF READONLY

			' The first write allocates storage through Resize, which returns capacity 3.
			Dim length As Integer = If(_entries Is Nothing, Resize(), _entries.Length)
			Dim keyHashCode As Integer = GetHashCode(key, GetKeyComparer())
			Dim valueHashCode As Integer = GetHashCode(value, GetValueComparer())
			Dim keyBucketIndex As Integer = (keyHashCode And &H7FFFFFFF) Mod length
			Dim valueBucketIndex As Integer = (valueHashCode And &H7FFFFFFF) Mod length
			Dim keyEntryIndex As Integer
			Dim valueEntryIndex As Integer

			keyEntryIndex = GetEntryIndex(key, keyHashCode, keyBucketIndex, -1)
			valueEntryIndex = GetEntryIndex(value, valueHashCode, valueBucketIndex, -1)

			If (keyEntryIndex <> -1) OrElse (valueEntryIndex <> -1) Then
				' At least one lookup succeeded, so equal indices mean the identical pair is
				' already stored and nothing changes.
				If keyEntryIndex = valueEntryIndex Then Return True	  'do nothing:  Everything is unchanged

				' Example with pairs ("a", 1) and ("b", 2): SetKey(3, "a") throws here because "a"
				' is taken. SetKey(2, "c") passes, because value 2 exists and key "c" is new.
				If keyEntryIndex <> -1 Then Throw New ArgumentException("Key already exists.")
				' Value exists and key is new: the entry's old key is unlinked and the new key is
				' linked below, keeping the entry at its position.
				Free(KeyEntryProperties.Instance, valueEntryIndex, length)
			End If

			'Add key
			If (valueEntryIndex = -1) Then
				' Neither exists, so a new entry is appended. A full table grows first and both
				' bucket indices are recomputed for the new modulus.
				If (_count = length) Then
					length = Resize()

					keyBucketIndex = (keyHashCode And &H7FFFFFFF) Mod length
					valueBucketIndex = (valueHashCode And &H7FFFFFFF) Mod length
				End If

				valueEntryIndex = _count

				_count += 1

				_entries(valueEntryIndex).ValueHashCode = valueHashCode
				_entries(valueEntryIndex).Value = value
				_entries(valueEntryIndex).NextValueEntryIndex = _valueBuckets(valueBucketIndex)
				_valueBuckets(valueBucketIndex) = valueEntryIndex
			End If

			' Both paths end by linking the key: either the appended entry or the existing entry
			' found by value.
			_entries(valueEntryIndex).KeyHashCode = keyHashCode
			_entries(valueEntryIndex).Key = key
			_entries(valueEntryIndex).NextKeyEntryIndex = _keyBuckets(keyBucketIndex)
			_keyBuckets(keyBucketIndex) = valueEntryIndex

			Return True
		End SyncLock
	End Function

	''' <summary>Sets (or updates) the pair key/value.</summary>
	''' <param name="key">Key.</param>
	''' <param name="value">Value.</param>
	''' <remarks>Returns true if key/value was set.</remarks>
	Protected Overridable Function SetValue(key As TKey, value As TValue, addingKeyValuePair As Boolean) As Boolean
		SyncLock Me
			If _isSealed Then Return False	 ' DO NOTHING IF READONLY

			Dim length As Integer = If(_entries Is Nothing, Resize(), _entries.Length)
			Dim keyHashCode As Integer = GetHashCode(key, GetKeyComparer())
			Dim valueHashCode As Integer = GetHashCode(value, GetValueComparer())
			Dim keyBucketIndex As Integer = (keyHashCode And &H7FFFFFFF) Mod length
			Dim valueBucketIndex As Integer = (valueHashCode And &H7FFFFFFF) Mod length
			Dim keyEntryIndex As Integer
			Dim valueEntryIndex As Integer

			keyEntryIndex = GetEntryIndex(key, keyHashCode, keyBucketIndex, -1)
			valueEntryIndex = GetEntryIndex(value, valueHashCode, valueBucketIndex, -1)

			If (keyEntryIndex <> -1) OrElse (valueEntryIndex <> -1) Then
				' The identical pair already exists, so nothing changes.
				If keyEntryIndex = valueEntryIndex Then Return True	  'do nothing:  Everything is unchanged

				' Adding mode rejects any partial overlap. Update mode rejects only a value held
				' by another entry, because values must stay unique.
				If addingKeyValuePair OrElse (valueEntryIndex <> -1) Then Throw New ArgumentException("Key or value already exists.")
				' Key exists and value is new: the entry's old value is unlinked and the new value
				' is linked below at the same position.
				Free(ValueEntryProperties.Instance, keyEntryIndex, length)
			End If

			'Add Key/Value
			If (keyEntryIndex = -1) Then
				' Neither exists, so a new entry is appended with its key linked now and its value
				' linked below. A full table grows first.
				If (_count = length) Then
					length = Resize()

					keyBucketIndex = (keyHashCode And &H7FFFFFFF) Mod length
					valueBucketIndex = (valueHashCode And &H7FFFFFFF) Mod length
				End If

				keyEntryIndex = _count

				_count += 1

				_entries(keyEntryIndex).KeyHashCode = keyHashCode
				_entries(keyEntryIndex).Key = key
				_entries(keyEntryIndex).NextKeyEntryIndex = _keyBuckets(keyBucketIndex)
				_keyBuckets(keyBucketIndex) = keyEntryIndex
			End If

			' Links the value for both paths: the appended entry or the entry found by key.
			_entries(keyEntryIndex).ValueHashCode = valueHashCode
			_entries(keyEntryIndex).Value = value
			_entries(keyEntryIndex).NextValueEntryIndex = _valueBuckets(valueBucketIndex)
			_valueBuckets(valueBucketIndex) = keyEntryIndex

			Return True
		End SyncLock
	End Function

	''' <summary>
	''' The same object every member locks on, so a derived class that locks it is serialized with
	''' the base class's operations.
	''' </summary>
	Protected ReadOnly Property SyncObject As Object	'protected so child class can use the lock
		Get
			Return Me
		End Get
	End Property

	Public Overridable Function ToArray() As TItem()
		SyncLock Me
			Dim buffer As TItem()

			' An empty collection yields a new empty array.
			If _count = 0 Then Return New TItem() {}

			buffer = CType(Array.CreateInstance(GetType(TItem), _count), TItem())

			' CopyTo locks Me again, which is allowed because SyncLock is re-entrant for the
			' thread that holds it.
			CopyTo(buffer, 0)

			Return buffer
		End SyncLock
	End Function

	Public Overridable Function ToList() As List(Of TItem)
		SyncLock Me
			Dim buffer As List(Of TItem)

			If _count = 0 Then Return New List(Of TItem)

			buffer = New List(Of TItem)(_count)
			' AddRange enumerates through GetEnumerator, so items come from the view's snapshot
			' and are converted by the derived ConvertToItem.
			buffer.AddRange(Me)

			Return buffer
		End SyncLock
	End Function

	Protected Overridable Function TryAdd(key As TKey, value As TValue, keyComparer As IEqualityComparer(Of TKey), valueComparer As IEqualityComparer(Of TValue)) As Boolean
		SyncLock Me
			If _isSealed Then Return False	 ' DO NOTHING IF READONLY

			Dim length As Integer = If(_entries Is Nothing, Resize(), _entries.Length)
			' Stored hash codes come from the comparers passed in, while the duplicate probes and
			' all later lookups hash with GetKeyComparer and GetValueComparer. Entries are found
			' again only if both hash the same way.
			Dim keyHashCode As Integer = GetHashCode(key, keyComparer)
			Dim valueHashCode As Integer = GetHashCode(value, valueComparer)
			Dim keyBucketIndex As Integer = (keyHashCode And &H7FFFFFFF) Mod length
			Dim valueBucketIndex As Integer = (valueHashCode And &H7FFFFFFF) Mod length

			' An empty table has nothing to collide with. A duplicate key or value makes this
			' return False instead of throwing.
			If _count <> 0 Then
				If GetEntryIndex(key, keyHashCode, keyBucketIndex, -1) <> -1 Then Return False

				If GetEntryIndex(value, valueHashCode, valueBucketIndex, -1) <> -1 Then Return False
			End If

			' A full table grows before the append, and both bucket indices are recomputed for the
			' new capacity.
			If _count = length Then
				length = Resize()

				keyBucketIndex = (keyHashCode And &H7FFFFFFF) Mod length
				valueBucketIndex = (valueHashCode And &H7FFFFFFF) Mod length
			End If

			' The new entry takes slot _count and becomes the head of its key chain and its value
			' chain.
			_entries(_count).KeyHashCode = keyHashCode
			_entries(_count).Key = key
			_entries(_count).NextKeyEntryIndex = _keyBuckets(keyBucketIndex)
			_keyBuckets(keyBucketIndex) = _count

			_entries(_count).ValueHashCode = valueHashCode
			_entries(_count).Value = value
			_entries(_count).NextValueEntryIndex = _valueBuckets(valueBucketIndex)
			_valueBuckets(valueBucketIndex) = _count

			' The count is raised only after the entry is fully linked.
			_count += 1

			Return True
		End SyncLock
	End Function

	Public Overridable Function TryGetValue(ByVal key As TKey, ByRef value As TValue) As Boolean
		SyncLock Me
			Dim hashCode As Integer = GetHashCode(key, GetKeyComparer())
			Dim found As Integer = -1
			Dim index As Integer = GetEntryIndex(key, hashCode, found)

			' On a miss, value is left as the caller passed it.
			If index = -1 Then Return False

			value = _entries(index).Value

			Return True
		End SyncLock
	End Function

	Public Overridable Function TryGetKey(ByVal value As TValue, ByRef key As TKey) As Boolean
		SyncLock Me
			Dim hashCode As Integer = GetHashCode(value, GetValueComparer())
			Dim found As Integer = -1
			Dim index As Integer = GetEntryIndex(value, hashCode, found)

			' On a miss, key is left as the caller passed it.
			If index = -1 Then Return False

			key = _entries(index).Key

			Return True
		End SyncLock
	End Function

	Protected Overridable Function TryInsertAt(index As Integer, key As TKey, value As TValue) As Boolean
		SyncLock Me
			If _isSealed Then Return False	 ' DO NOTHING IF READONLY

			' Negative positions throw. Any position at or past the end appends instead, so an
			' oversized index does not throw.
			If index < 0 Then Throw New ArgumentException("Value out of range.", "index")
			If index >= _count Then Return TryAdd(key, value, GetKeyComparer(), GetValueComparer())

			If _isSealed Then Return False	 ' DO NOTHING IF READONLY

			' _count is above zero here, so the storage already exists.
			Dim length As Integer = If(_entries Is Nothing, Resize(), _entries.Length)
			Dim keyHashCode As Integer = GetHashCode(key, GetKeyComparer())
			Dim keyBucketIndex As Integer = (keyHashCode And &H7FFFFFFF) Mod length
			Dim valueHashCode As Integer = GetHashCode(value, GetValueComparer())
			Dim valueBucketIndex As Integer = (valueHashCode And &H7FFFFFFF) Mod length
			Dim t1, t2 As Integer

			If _count <> 0 Then
				If GetEntryIndex(key, keyHashCode, keyBucketIndex, t1) <> -1 Then Return False

				If GetEntryIndex(value, valueHashCode, valueBucketIndex, t2) <> -1 Then Return False
			End If

			' Growing first guarantees that slot _count exists for the shift below.
			If length = _count Then
				length = Resize()

				keyBucketIndex = (keyHashCode And &H7FFFFFFF) Mod length
				valueBucketIndex = (valueHashCode And &H7FFFFFFF) Mod length
			End If

			'Shift all sub sequence entries to the right of key backward
			For entryIndex As Integer = 0 To index - 2 Step 2
				' Entries below index keep their position. Their links into index through _count -
				' 1 move up by one to follow the shift.
				UpdateEntry(entryIndex, -2, -2, index, _count - 1, 1)
				UpdateEntry(entryIndex + 1, -2, -2, index, _count - 1, 1)
			Next

			If (index And 1) = 1 Then UpdateEntry(index - 1, -2, -2, index, _count - 1, 1)
			' Runs downward, because with offset +1 a head renumbered from i to i + 1 names an
			' entry already visited. Example: with 5 entries, inserting at 2 visits 4 and 3 here
			' and 2 on the line after the loop.
			For entryIndex As Integer = _count - 1 To index + 1 Step -2
				UpdateBucketAndEntry(entryIndex, length, -2, -2, index, _count - 1, 1)
				UpdateBucketAndEntry(entryIndex - 1, length, -2, -2, index, _count - 1, 1)
			Next

			' _count - index entries are moving, visited from the top down. When that count is
			' odd, the pair loop leaves the entry at index.
			If ((_count - index) And 1) = 1 Then UpdateBucketAndEntry(index, length, -2, -2, index, _count - 1, 1)

			' Opens slot index by moving index through _count - 1 up one. The links already use
			' the shifted numbering.
			Array.Copy(_entries, index, _entries, index + 1, _count - index)

			'Add the element at index
			_entries(index).KeyHashCode = keyHashCode
			' The new entry is pushed onto the heads of its chains. Its own links use final
			' numbering, because the buckets were renumbered before the copy.
			_entries(index).Key = key
			_entries(index).NextKeyEntryIndex = _keyBuckets(keyBucketIndex)
			_keyBuckets(keyBucketIndex) = index

			_entries(index).ValueHashCode = valueHashCode
			_entries(index).Value = value
			_entries(index).NextValueEntryIndex = _valueBuckets(valueBucketIndex)
			_valueBuckets(valueBucketIndex) = index

			_count += 1

			Return True
		End SyncLock
	End Function

	''' <summary>Sets (or updates) the pair value/key (either at the current value position or at the end).</summary>
	''' <param name="key">Key.</param>
	''' <param name="value">Value (a value can't move inside the collection).</param>
	''' <remarks>Returns true if key/value was set.</remarks>
	Protected Overridable Function TrySetKey(value As TValue, key As TKey, Optional valueMustExist As Boolean = True) As Boolean
		SyncLock Me
			If _isSealed Then Return False	 ' DO NOTHING IF READONLY

			Dim length As Integer = If(_entries Is Nothing, Resize(), _entries.Length)
			Dim keyHashCode As Integer = GetHashCode(key, GetKeyComparer())
			Dim valueHashCode As Integer = GetHashCode(value, GetValueComparer())
			Dim keyBucketIndex As Integer = (keyHashCode And &H7FFFFFFF) Mod length
			Dim valueBucketIndex As Integer = (valueHashCode And &H7FFFFFFF) Mod length
			Dim keyEntryIndex As Integer
			Dim valueEntryIndex As Integer

			' Outcomes: value absent becomes an append only if valueMustExist is False and the key
			' is unused. Value present with its own key returns True. Value present with another
			' entry's key returns False. Value present with a new key relinks that entry's key.
			keyEntryIndex = GetEntryIndex(key, keyHashCode, keyBucketIndex, -1)
			valueEntryIndex = GetEntryIndex(value, valueHashCode, valueBucketIndex, -1)

			If valueEntryIndex = -1 Then
				'VALUE don't exist (add OR do nothing)
				If valueMustExist OrElse (keyEntryIndex <> -1) Then Return False

				'Add Key/Value
				If (_count = length) Then
					' A full table grows before appending, and both bucket indices are recomputed
					' for the new capacity.
					length = Resize()

					keyBucketIndex = (keyHashCode And &H7FFFFFFF) Mod length
					valueBucketIndex = (valueHashCode And &H7FFFFFFF) Mod length
				End If

				' The new entry's value is linked now, and its key is linked by the shared code at
				' the end.
				valueEntryIndex = _count

				_count += 1

				_entries(valueEntryIndex).ValueHashCode = valueHashCode
				_entries(valueEntryIndex).Value = value
				_entries(valueEntryIndex).NextValueEntryIndex = _valueBuckets(valueBucketIndex)
				_valueBuckets(valueBucketIndex) = valueEntryIndex
			Else
				'VALUE exist
				If keyEntryIndex <> -1 Then
					'KEY exist too
					Return keyEntryIndex = valueEntryIndex	'do nothing:  Everything is unchanged
				Else
					'Key doesn't exists
					Free(KeyEntryProperties.Instance, valueEntryIndex, length)
				End If
			End If

			' Both paths arrive with the entry's key unlinked or not yet linked, so pushing it
			' onto the head links it exactly once.
			_entries(valueEntryIndex).KeyHashCode = keyHashCode
			_entries(valueEntryIndex).Key = key
			_entries(valueEntryIndex).NextKeyEntryIndex = _keyBuckets(keyBucketIndex)
			_keyBuckets(keyBucketIndex) = valueEntryIndex

			Return True
		End SyncLock
	End Function

	''' <summary>
	''' Renumbers an entry that is changing position. A bucket head naming it becomes newEntryIndex
	''' if it is the moved entry, otherwise it is shifted by offset. The entry's own links are then
	''' renumbered.
	''' </summary>
	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Private Sub UpdateBucketAndEntry(currentEntryIndex As Integer, length As Integer, oldEntryIndex As Integer, newEntryIndex As Integer, minNextEntryIndex As Integer, maxNextEntryIndex As Integer, offset As Integer)
		Dim keyBucketIndex As Integer = ((_entries(currentEntryIndex).KeyHashCode And &H7FFFFFFF) Mod length)
		Dim valueBucketIndex As Integer = ((_entries(currentEntryIndex).ValueHashCode And &H7FFFFFFF) Mod length)

		' Only a head equal to currentEntryIndex is touched. A head already renumbered to a
		' later-visited index would be shifted twice, which is why Move and TryInsertAt order
		' their loops.
		If _keyBuckets(keyBucketIndex) = currentEntryIndex Then
			If currentEntryIndex = oldEntryIndex Then
				_keyBuckets(keyBucketIndex) = newEntryIndex
			Else
				_keyBuckets(keyBucketIndex) += offset
			End If
		End If

		If _valueBuckets(valueBucketIndex) = currentEntryIndex Then
			If currentEntryIndex = oldEntryIndex Then
				_valueBuckets(valueBucketIndex) = newEntryIndex
			Else
				_valueBuckets(valueBucketIndex) += offset
			End If
		End If

		UpdateEntry(currentEntryIndex, oldEntryIndex, newEntryIndex, minNextEntryIndex, maxNextEntryIndex, offset)
	End Sub

	''' <summary>
	''' Pushes an entry onto the head of its key chain and its value chain for the given capacity.
	''' Resize calls it on fresh -1 buckets. Each entry must be pushed only once per rebuild,
	''' because a second push would make it its own successor.
	''' </summary>
	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Private Sub UpdateEntry(entryIndex As Integer, length As Integer)
		Dim bucketIndex As Integer

		bucketIndex = ((_entries(entryIndex).KeyHashCode And &H7FFFFFFF) Mod length)
		_entries(entryIndex).NextKeyEntryIndex = _keyBuckets(bucketIndex)
		_keyBuckets(bucketIndex) = entryIndex

		bucketIndex = ((_entries(entryIndex).ValueHashCode And &H7FFFFFFF) Mod length)
		_entries(entryIndex).NextValueEntryIndex = _valueBuckets(bucketIndex)
		_valueBuckets(bucketIndex) = entryIndex
	End Sub

	''' <summary>
	''' Renumbers one entry's two next links. A link equal to oldEntryIndex becomes newEntryIndex,
	''' and a link inside minNextEntryIndex to maxNextEntryIndex shifts by offset. For Move(1, 4) a
	''' link 1 becomes 4, a link 3 becomes 2, and links 0 and -1 are untouched.
	''' </summary>
	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Private Sub UpdateEntry(currentEntryIndex As Integer, oldEntryIndex As Integer, newEntryIndex As Integer, minNextEntryIndex As Integer, maxNextEntryIndex As Integer, offset As Integer)
		Dim nextKeyEntryIndex As Integer = _entries(currentEntryIndex).NextKeyEntryIndex
		Dim nextValueEntryIndex As Integer = _entries(currentEntryIndex).NextValueEntryIndex

		' The oldEntryIndex test comes first, because the moved index also lies inside the shifted
		' range.
		If nextKeyEntryIndex = oldEntryIndex Then
			_entries(currentEntryIndex).NextKeyEntryIndex = newEntryIndex
		ElseIf (nextKeyEntryIndex >= minNextEntryIndex) AndAlso (nextKeyEntryIndex <= maxNextEntryIndex) Then
			_entries(currentEntryIndex).NextKeyEntryIndex = (nextKeyEntryIndex + offset)
		End If

		If nextValueEntryIndex = oldEntryIndex Then
			_entries(currentEntryIndex).NextValueEntryIndex = newEntryIndex
		ElseIf (nextValueEntryIndex >= minNextEntryIndex) AndAlso (nextValueEntryIndex <= maxNextEntryIndex) Then
			_entries(currentEntryIndex).NextValueEntryIndex = (nextValueEntryIndex + offset)
		End If
	End Sub

	''' <summary>Returns the value associated with the specified key in read-only mode.</summary>
	''' <param name="key">Key.</param>
	Public ReadOnly Property Value(key As TKey) As TValue
		Get
			' Note: no modification to this collection is necessary.
			SyncLock Me
				Dim found As Integer = -1
				Dim index As Integer = GetEntryIndex(key, GetHashCode(key, GetKeyComparer()), found)
				' A missing key yields Nothing, the default TValue, which looks the same as a
				' stored default value. TryGetValue tells the two apart.
				If -1 = index Then Return Nothing

				Return _entries(index).Value
			End SyncLock
		End Get
	End Property

	''' <summary>Gets the values.</summary>
	''' <remarks>(see concrete implementation)</remarks>
	Public ReadOnly Property Values As ICollection(Of TValue)
		Get
			' Each read builds a fresh read-only view, and its Contains delegates to
			' ContainsValue.
			Return New Collection(Of TValue)(Me, _fnGetValue, _fnContainsValue)
		End Get
	End Property

#End Region


	' =============================================================================================
	'		Abstract Methods
	' =============================================================================================

	''' <summary>Adds an item to the collection.</summary>
	''' <param name="item">Item.</param>
	Protected MustOverride Sub ICollection_Add(item As TItem) Implements ICollection(Of TItem).Add

	''' <summary>Checks to see if the collection contains the specified item.</summary>
	''' <param name="item">Item.</param>
	Public MustOverride Function Contains(item As TItem) As Boolean Implements ICollection(Of TItem).Contains

	''' <summary>Removes an item from the collection.</summary>
	''' <param name="item">Item.</param>
	Public MustOverride Function Remove(item As TItem) As Boolean Implements ICollection(Of TItem).Remove

	''' <summary>Compares two keys.</summary>
	Protected Overridable Function KeysEqual(x As TKey, y As TKey) As Boolean
		' With no key comparer this falls back to EqualityComparer(Of TKey).Default, whereas the
		' shared Equals used by lookups falls back to Object.Equals.
		Return If(GetKeyComparer(), EqualityComparer(Of TKey).Default).Equals(x, y)
	End Function

	''' <summary>Compares two values.</summary>
	Protected Overridable Function ValuesEqual(x As TValue, y As TValue) As Boolean
		Return If(GetValueComparer(), EqualityComparer(Of TValue).Default).Equals(x, y)
	End Function

	''' <summary>Gets the key comparer.</summary>
	Protected MustOverride Function GetKeyComparer() As IEqualityComparer(Of TKey)

	''' <summary>Gets the value comparer.</summary>
	Protected MustOverride Function GetValueComparer() As IEqualityComparer(Of TValue)

	''' <summary>Gets the item associated with the key value pair.</summary>
	''' <param name="key">Key.</param>
	''' <param name="value">Value.</param>
	Protected MustOverride Function ConvertToItem(key As TKey, value As TValue) As TItem

#End Region


	' =============================================================================================
	'		Delegates
	' =============================================================================================
	#Region "Delegates"

	''' <summary>
	''' Shared delegates, one set per closed generic type. Views receive the owning instance as an
	''' argument, so they need no per-instance closures.
	''' </summary>
	Private Shared _fnContains As Func(Of UniqueKeyValuePairCollection(Of TKey, TValue, TItem), TItem, Boolean)
	Private Shared _fnContainsKey As Func(Of UniqueKeyValuePairCollection(Of TKey, TValue, TItem), TKey, Boolean)
	Private Shared _fnContainsValue As Func(Of UniqueKeyValuePairCollection(Of TKey, TValue, TItem), TValue, Boolean)
	Private Shared _fnConvertToItem As Func(Of UniqueKeyValuePairCollection(Of TKey, TValue, TItem), Entry(), Integer, TItem)

	Private Shared _fnGetKey As Func(Of UniqueKeyValuePairCollection(Of TKey, TValue, TItem), Entry(), Integer, TKey)
	Private Shared _fnGetValue As Func(Of UniqueKeyValuePairCollection(Of TKey, TValue, TItem), Entry(), Integer, TValue)

	Shared Sub New()
		' Routes view membership to the derived Contains, ContainsKey or ContainsValue.
		_fnContains = Function(instance As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), item As TItem) instance.Contains(item)
		_fnContainsKey = Function(instance As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), key As TKey) instance.ContainsKey(key)
		_fnContainsValue = Function(instance As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), value As TValue) instance.ContainsValue(value)
		' Converts from the entries array the view captured, not from the owner's current array.
		_fnConvertToItem = Function(instance As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), entries As Entry(), entryIndex As Integer) instance.ConvertToItem(entries(entryIndex).Key, entries(entryIndex).Value)

		' Read fields straight from the captured array without calling the owner.
		_fnGetKey = Function(instance As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), entries As Entry(), index As Integer) entries(index).Key
		_fnGetValue = Function(instance As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), entries As Entry(), index As Integer) entries(index).Value
	End Sub

	#End Region

	#Region "Type Specification"

	' NextEntryIndexes = -1 used for last
	Private Structure Entry
		''' <summary>
		''' Entry is a structure stored inline in the array, so statements such as _entries(i).Key =
		''' k change the stored element. Copying one to a local, as Move does, gives an independent
		''' copy.
		''' </summary>
		Public NextKeyEntryIndex As Integer
		Public KeyHashCode As Integer
		Public Key As TKey

		Public NextValueEntryIndex As Integer
		Public ValueHashCode As Integer
		Public Value As TValue

		''' <summary>
		''' Shows both next links beside the pair, which helps when tracing chains.
		''' </summary>
		Public Overrides Function ToString() As String
			Return String.Format("[{0}, {1}] NextEntryIndexes[{2}, {3}]",
									If(Key Is Nothing, "null", Key.ToString()),
									If(Value Is Nothing, "null", Value.ToString()),
									NextKeyEntryIndex, NextValueEntryIndex)
		End Function
	End Structure

	''' <summary>
	''' Lets the generic Free and GetEntryIndex walk either chain with one body. Implementations
	''' reach through collection._entries(entryIndex), so setters change the stored structure rather
	''' than a copy.
	''' </summary>
	Private MustInherit Class EntryProperties(Of T)

		Public MustOverride Function GetBuckets(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem)) As Integer()
		Public MustOverride Function GetComparer(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem)) As IEqualityComparer(Of T)

		Default Public MustOverride Property HashCode(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), entryIndex As Integer) As Integer
		Public MustOverride Property NextEntryIndex(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), entryIndex As Integer) As Integer
		Public MustOverride Property Value(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), entryIndex As Integer) As T
	End Class

	Private NotInheritable Class KeyEntryProperties
		Inherits EntryProperties(Of TKey)

		''' <summary>
		''' Stateless single instance, shared because it only forwards to the collection it is
		''' given.
		''' </summary>
		Public Shared ReadOnly Instance As KeyEntryProperties

		Shared Sub New()
			Instance = New KeyEntryProperties()
		End Sub

		Private Sub New()
		End Sub

		''' <summary>
		''' Forwards to the key-side arrays, fields and comparer, and ValueEntryProperties below
		''' mirrors this for values.
		''' </summary>
		Public Overrides Function GetBuckets(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem)) As Integer()
			Return collection._keyBuckets
		End Function

		Public Overrides Function GetComparer(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem)) As IEqualityComparer(Of TKey)
			Return collection.GetKeyComparer()
		End Function

		Default Public Overrides Property HashCode(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), entryIndex As Integer) As Integer
			Get
				Return collection._entries(entryIndex).KeyHashCode
			End Get
			Set(value As Integer)
				collection._entries(entryIndex).KeyHashCode = value
			End Set
		End Property

		Public Overrides Property NextEntryIndex(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), entryIndex As Integer) As Integer
			Get
				Return collection._entries(entryIndex).NextKeyEntryIndex
			End Get
			Set(value As Integer)
				collection._entries(entryIndex).NextKeyEntryIndex = value
			End Set
		End Property

		Public Overrides Property Value(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), entryIndex As Integer) As TKey
			Get
				Return collection._entries(entryIndex).Key
			End Get
			Set(value As TKey)
				collection._entries(entryIndex).Key = value
			End Set
		End Property
	End Class

	Private NotInheritable Class ValueEntryProperties
		Inherits EntryProperties(Of TValue)

		Public Shared ReadOnly Instance As ValueEntryProperties

		Shared Sub New()
			Instance = New ValueEntryProperties()
		End Sub

		Private Sub New()
		End Sub

		Public Overrides Function GetBuckets(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem)) As Integer()
			Return collection._valueBuckets
		End Function

		Public Overrides Function GetComparer(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem)) As IEqualityComparer(Of TValue)
			Return collection.GetValueComparer()
		End Function

		Default Public Overrides Property HashCode(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), entryIndex As Integer) As Integer
			Get
				Return collection._entries(entryIndex).ValueHashCode
			End Get
			Set(value As Integer)
				collection._entries(entryIndex).ValueHashCode = value
			End Set
		End Property

		Public Overrides Property NextEntryIndex(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), entryIndex As Integer) As Integer
			Get
				Return collection._entries(entryIndex).NextValueEntryIndex
			End Get
			Set(value As Integer)
				collection._entries(entryIndex).NextValueEntryIndex = value
			End Set
		End Property

		Public Overrides Property Value(collection As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), entryIndex As Integer) As TValue
			Get
				Return collection._entries(entryIndex).Value
			End Get
			Set(value As TValue)
				collection._entries(entryIndex).Value = value
			End Set
		End Property
	End Class

	#End Region

	#Region "Specialized Sub Classes"

	''' <summary>Defines a collection.</summary>
	Private Class Collection(Of T)
		Implements ICollection(Of T)

		''' <summary>
		''' The view holds no entries of its own. Every read goes to this owner.
		''' </summary>
		Private _owner As UniqueKeyValuePairCollection(Of TKey, TValue, TItem)
		Private _fnGetItem As Func(Of UniqueKeyValuePairCollection(Of TKey, TValue, TItem), Entry(), Integer, T)
		Private _fnContainsItem As Func(Of UniqueKeyValuePairCollection(Of TKey, TValue, TItem), T, Boolean)

		Public Sub New(owner As UniqueKeyValuePairCollection(Of TKey, TValue, TItem), fnGetItem As Func(Of UniqueKeyValuePairCollection(Of TKey, TValue, TItem), Entry(), Integer, T), fnContainsItem As Func(Of UniqueKeyValuePairCollection(Of TKey, TValue, TItem), T, Boolean))
			_owner = owner
			_fnGetItem = fnGetItem
			_fnContainsItem = fnContainsItem
		End Sub

		''' <summary>Adds an item to the collection.</summary>
		Public Sub Add(item As T) Implements ICollection(Of T).Add
			' Views are read-only whatever the owner's seal state. Add, Clear and Remove always
			' throw.
			Throw New NotSupportedException()
		End Sub

		''' <summary>Clears the collection.</summary>
		Public Sub Clear() Implements ICollection(Of T).Clear
			Throw New NotSupportedException()
		End Sub

		''' <summary>Checks to see if the collection contains the specified item.</summary>
		''' <param name="item">Item.</param>
		''' <returns>Returns true if the collection contains the item.</returns>
		Public Function Contains(item As T) As Boolean Implements ICollection(Of T).Contains
			' Membership is answered live by the owner, not from any snapshot.
			Return _fnContainsItem(_owner, item)
		End Function

		''' <summary>Copies the collection to an array.</summary>
		''' <param name="array">Array to copy collection to.</param>
		''' <param name="arrayIndex">Starting index at which values will be copied.</param>
		Public Sub CopyTo(array() As T, arrayIndex As Integer) Implements ICollection(Of T).CopyTo
			Dim entryCount As Integer
			Dim entries As Entry()

			' Captures the count and the array reference together under the owner's lock, then
			' copies outside it.
			SyncLock _owner
				entryCount = _owner._count
				entries = _owner._entries
			End SyncLock

			' Copies two entries per pass, and the next line copies the odd tail.
			For i As Integer = 0 To entryCount - 2 Step 2
				CopyTo(array, arrayIndex, i, entries)
				CopyTo(array, arrayIndex, i + 1, entries)
			Next

			If (entryCount And 1) = 1 Then CopyTo(array, arrayIndex, entryCount - 1, entries)
		End Sub

		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Private Sub CopyTo(array() As T, arrayIndex As Integer, index As Integer, entries As Entry())
			' The destination is offset by arrayIndex, and bounds are checked only by the array
			' itself.
			array(arrayIndex + index) = _fnGetItem(_owner, entries, index)
		End Sub

		''' <summary>Gets the count.</summary>
		Public ReadOnly Property Count As Integer Implements ICollection(Of T).Count
			Get
				' Returns the live count, which can differ from what an enumeration started
				' earlier yields.
				Return _owner._count
			End Get
		End Property

		''' <summary>Gets the enumerator.</summary>
		''' <returns>Returns an instance of <see cref="System.Collections.IEnumerator">IEnumerator</see>.</returns>
		Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
			Return GetItems().GetEnumerator()
		End Function

		''' <summary>Gets the enumerator.</summary>
		''' <returns>Returns an instance of <see cref="System.Collections.IEnumerator">IEnumerator</see>.</returns>
		Private Function GetIEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return GetEnumerator()
		End Function

		''' <summary>
		''' Captures the count and the array under the lock once, at the first MoveNext. Later
		''' in-place writes to that array show through, but a Resize swaps in a new array that this
		''' enumeration does not see.
		''' </summary>
		Private Iterator Function GetItems() As IEnumerable(Of T)
			Dim lastIndex As Integer
			Dim entries As Entry()

			SyncLock _owner
				lastIndex = _owner._count - 1
				entries = _owner._entries
			End SyncLock

			' An empty snapshot yields nothing, after calling
			' CommonFunctions.CheckEnumerableDebugView.
			If lastIndex < 0 Then
				CommonFunctions.CheckEnumerableDebugView()
				Return
			End If

			' Reads only up to the captured last index, even if the owner grows meanwhile.
			For index As Integer = 0 To lastIndex Step 1
				Yield _fnGetItem(_owner, entries, index)
			Next
		End Function

		''' <summary>Gets a value indicating whether the collection is read only.</summary>
		Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of T).IsReadOnly
			Get
				' Always True, since the view cannot be written through whatever the owner's
				' state.
				Return True
			End Get
		End Property

		''' <summary>Removes an item to the collection.</summary>
		Public Function Remove(item As T) As Boolean Implements ICollection(Of T).Remove
			Throw New NotSupportedException()
		End Function
	End Class

	#End Region

End Class

End Namespace
