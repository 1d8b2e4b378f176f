' Stores values under paths of one to five string keys, kept as a tree inside a hash table. Each
' key string is first interned into one of two LargeHashSet instances, one case-sensitive and one
' ignoring case under the current culture, and the returned index fills one slot of a Key; indexes
' from the case-insensitive set carry the &H40000000 bit. Entries live in a LargeBuffer of
' 4096-item blocks, chained per bucket through NextEntryIndex and tied to their parent path
' through first-child and sibling indexes, with missing ancestors created holding _unsetValue.
' Every public method except Count locks _entries first, and lookups intern their key strings just
' as Add does.
Imports System.Runtime.CompilerServices

Namespace Collections.Caching
Public Class Cache

	''' <summary>
	''' Marker for entries that hold no value: ancestors created for deeper paths and entries
	''' emptied by a non-cascading Remove. It is tested with Is, so only this exact string reference
	''' counts as unset.
	''' </summary>
	Private Const _unsetValue As String = "MNu8LN7JEEy6sayyXTKfAg%3d%3d"

	''' <summary>
	''' Bucket heads of the entry table; each slot holds the index of the first entry in its chain
	''' or -1. It is Nothing until the first Add and again after Clear.
	''' </summary>
	Private _buckets As Integer()
	''' <summary>
	''' Indexes from this set are stored with &amp;H40000000 added, so GetKeys can tell which set to
	''' read the string back from.
	''' </summary>
	Private ReadOnly _caseIgnoreKeys As New LargeHashSet(Of String)(StringComparer.CurrentCultureIgnoreCase)
	Private ReadOnly _entries As New LargeBuffer(Of Entry)
	''' <summary>
	''' Case-sensitive strings; their indexes are stored unchanged in Key slots.
	''' </summary>
	Private ReadOnly _keys As New LargeHashSet(Of String)

	''' <summary>
	''' Bit 1 of ignoreCaseFlags makes key case-insensitive; the overloads with more keys give the
	''' last key bit 1 and each earlier key the next higher bit.
	''' </summary>
	Public Sub Add(ignoreCaseFlags As Integer, key As String, value As Object)
		SyncLock _entries
			' A set's Add returns the existing index for a string already seen, so the same
			' strings and flags always build the same Key, and Add then stores or overwrites that
			' path's value.
			GetOrCreateEntryIndex(New Key(
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key) Or &H40000000, _keys.Add(key)),
				-1, -1, -1, -1
			), value)
		End SyncLock
	End Sub

	Public Sub Add(ignoreCaseFlags As Integer, key0 As String, key1 As String, value As Object)
		SyncLock _entries
			GetOrCreateEntryIndex(New Key(
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				-1, -1, -1
			), value)
		End SyncLock
	End Sub

	''' <summary>
	''' For three keys a flags value of 5 (binary 101) makes key0 and key2 case-insensitive and key1
	''' case-sensitive.
	''' </summary>
	Public Sub Add(ignoreCaseFlags As Integer, key0 As String, key1 As String, key2 As String, value As Object)
		SyncLock _entries
			GetOrCreateEntryIndex(New Key(
				If((ignoreCaseFlags And 4) = 4, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key2) Or &H40000000, _keys.Add(key2)),
				-1, -1
			), value)
		End SyncLock
	End Sub

	Public Sub Add(ignoreCaseFlags As Integer, key0 As String, key1 As String, key2 As String, key3 As String, value As Object)
		SyncLock _entries
			GetOrCreateEntryIndex(New Key(
				If((ignoreCaseFlags And 8) = 8, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 4) = 4, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key2) Or &H40000000, _keys.Add(key2)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key3) Or &H40000000, _keys.Add(key3)),
				-1
			), value)
		End SyncLock
	End Sub

	''' <summary>
	''' Five keys is the deepest path a Key can hold.
	''' </summary>
	Public Sub Add(ignoreCaseFlags As Integer, key0 As String, key1 As String, key2 As String, key3 As String, key4 As String, value As Object)
		SyncLock _entries
			GetOrCreateEntryIndex(New Key(
				If((ignoreCaseFlags And 16) = 16, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 8) = 8, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				If((ignoreCaseFlags And 4) = 4, _caseIgnoreKeys.Add(key2) Or &H40000000, _keys.Add(key2)),
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key3) Or &H40000000, _keys.Add(key3)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key4) Or &H40000000, _keys.Add(key4))
			), value)
		End SyncLock
	End Sub

	''' <summary>
	''' Counts every stored entry, including ancestors holding _unsetValue and entries emptied by a
	''' non-cascading Remove; it is read without taking the lock.
	''' </summary>
	Public ReadOnly Property Count() As Integer
		Get
			Return _entries.Count
		End Get
	End Property

	''' <summary>
	''' Both key sets keep their strings, so a string keeps its interned index after Clear, and the
	''' next Add starts again at three buckets.
	''' </summary>
	Public Sub Clear()
		SyncLock _entries
			_entries.Clear()
			_buckets = Nothing
		End SyncLock
	End Sub

	''' <summary>
	''' Prepends the child to the parent's child list: the parent's FirstChildEntryIndex becomes the
	''' child, and the former first child becomes the child's next sibling. Children are therefore
	''' listed newest first; adding (a, x) and then (a, y) gives a's list y, x.
	''' </summary>
	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Private Sub CreateRelationship(parentEntryIndex As Integer, childEntryIndex As Integer)

		Dim blockIndex As Integer
		' GetBlock hands back the stored block array, so calling the method on the array element
		' changes the stored Entry itself, not a copy.
		Dim precedingSiblingEntryIndex = _entries.GetBlock(parentEntryIndex, blockIndex)(blockIndex).SetFirstChildEntryIndex(childEntryIndex)

		If precedingSiblingEntryIndex <> -1 Then

			_entries.GetBlock(childEntryIndex, blockIndex)(blockIndex).NextSiblingEntryIndex = precedingSiblingEntryIndex
			_entries.GetBlock(precedingSiblingEntryIndex, blockIndex)(blockIndex).PreviousSiblingEntryIndex = childEntryIndex

		End If

	End Sub

	''' <summary>
	''' Walks one bucket chain and returns the first entry whose hash and five key indexes all
	''' match, or -1. With includeValueCheck, a match holding _unsetValue also gives -1, which hides
	''' ancestors and emptied entries from TryGetValue, while Add, Remove and GetKeys still find
	''' them.
	''' </summary>
	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Private Function GetEntryIndex(ByRef searchKey As Key, bucketIndex As Integer, includeValueCheck As Boolean) As Integer

		Dim blockIndex As Integer
		Dim entryIndex = _buckets(bucketIndex)

		While entryIndex <> -1

			Dim block = _entries.GetBlock(entryIndex, blockIndex)

			If block(blockIndex).Equals(searchKey) Then
				Return If(includeValueCheck AndAlso block(blockIndex).Value Is _unsetValue, -1, entryIndex)
			Else
				entryIndex = block(blockIndex).NextEntryIndex
			End If

		End While

		Return -1

	End Function

	''' <summary>
	''' Returns the strings at the next path level below the given path; this form lists the second
	''' key of every stored path that starts with key.
	''' </summary>
	Public Function GetKeys(ignoreCaseFlags As Integer, key As String) As String()
		SyncLock _entries
			Return GetKeys(If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key) Or &H40000000, _keys.Add(key)), -1, -1, -1)
		End SyncLock
	End Function

	Public Function GetKeys(ignoreCaseFlags As Integer, key0 As String, key1 As String) As String()
		SyncLock _entries
			Return GetKeys(
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				-1, -1
			)
		End SyncLock
	End Function

	Public Function GetKeys(ignoreCaseFlags As Integer, key0 As String, key1 As String, key2 As String) As String()
		SyncLock _entries
			Return GetKeys(
				If((ignoreCaseFlags And 4) = 4, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key2) Or &H40000000, _keys.Add(key2)),
				-1
			)
		End SyncLock
	End Function

	Public Function GetKeys(ignoreCaseFlags As Integer, key0 As String, key1 As String, key2 As String, key3 As String) As String()
		SyncLock _entries
			Return GetKeys(
				If((ignoreCaseFlags And 8) = 8, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 4) = 4, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key2) Or &H40000000, _keys.Add(key2)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key3) Or &H40000000, _keys.Add(key3))
			)
		End SyncLock
	End Function

	''' <summary>
	''' Finds the entry for the path, walks its child list and reads each child's key slot one level
	''' deeper than the search path. It returns an empty array when nothing is stored or the path is
	''' unknown.
	''' </summary>
	Private Function GetKeys(keyIndex0 As Integer, keyIndex1 As Integer, keyIndex2 As Integer, keyIndex3 As Integer) As String()

		Dim result As New List(Of String)

		If _buckets IsNot Nothing Then

			Dim searchKey As New Key(keyIndex0, keyIndex1, keyIndex2, keyIndex3, -1)
			Dim blockIndex As Integer
			' Values are not checked, so a path that exists only as an ancestor still lists its
			' children.
			Dim entryIndex = GetEntryIndex(searchKey, (searchKey.HashCode And &H7FFFFFFF) Mod _buckets.Length, False)

			If entryIndex <> -1 Then

				Dim block = _entries.GetBlock(entryIndex, blockIndex)
				entryIndex = block(blockIndex).FirstChildEntryIndex

				While entryIndex <> -1

					block = _entries.GetBlock(entryIndex, blockIndex)
					' The first -1 among the search indexes marks the depth; with keyIndex1 = -1,
					' each child's KeyIndex1 is read.
					Dim keyIndex = If(keyIndex1 = -1, block(blockIndex).Key.KeyIndex1, If(keyIndex2 = -1, block(blockIndex).Key.KeyIndex2, If(keyIndex3 = -1, block(blockIndex).Key.KeyIndex3, block(blockIndex).Key.KeyIndex4)))

					If keyIndex <> -1 Then
						' This split holds while the case-sensitive set has fewer than &H40000000
						' strings.
						If keyIndex >= &H40000000 Then
							result.Add(_caseIgnoreKeys(keyIndex - &H40000000))
						Else
							result.Add(_keys(keyIndex))
						End If
					End If

					entryIndex = block(blockIndex).NextSiblingEntryIndex

				End While

			End If
		End If

		Return result.ToArray

	End Function

	''' <summary>
	''' Returns the entry index for entryKey. A missing entry is created with value, and each
	''' missing ancestor is then created with _unsetValue, recursing one level at a time up to the
	''' first-level key. For an existing entry a real value overwrites the old one, while
	''' _unsetValue leaves it, so creating ancestors never wipes a stored value.
	''' </summary>
	Private Function GetOrCreateEntryIndex(ByRef entryKey As Key, value As Object) As Integer

		If _buckets Is Nothing Then Resize()

		Dim length = _buckets.Length
		Dim bucketIndex = (entryKey.HashCode And &H7FFFFFFF) Mod length
		Dim entryIndex = GetEntryIndex(entryKey, bucketIndex, False)

		If entryIndex = -1 Then

			' Grows the table when the entry count reaches the bucket count, keeping at most one
			' entry per bucket on average; the bucket index is then recomputed for the new length.
			If length = _entries.Count Then

				length = Resize()
				bucketIndex = (entryKey.HashCode And &H7FFFFFFF) Mod length

			End If

			' The new entry becomes the head of its bucket chain and points at the former head.
			entryIndex = _entries.Add(New Entry(entryKey, value, _buckets(bucketIndex)))
			_buckets(bucketIndex) = entryIndex

			' The child is stored before its parent is looked up, so if creating the parent grows
			' the table, Resize rehashes the child too. First-level keys get no parent entry and
			' no sibling links.
			If Not entryKey.IsFirstLevel Then

				Dim parentKey = entryKey.GetParentKey
				CreateRelationship(GetOrCreateEntryIndex(parentKey, _unsetValue), entryIndex)

			End If

		ElseIf value IsNot _unsetValue Then

			Dim blockIndex As Integer
			_entries.GetBlock(entryIndex, blockIndex)(blockIndex).Value = value

		End If

		Return entryIndex

	End Function

	''' <summary>
	''' With cascadeConstraints the path and every path below it are removed; without it only the
	''' value becomes _unsetValue, so TryGetValue fails while the entry and its children stay. It
	''' returns True whenever the entry exists, even if it already held no value.
	''' </summary>
	Public Function Remove(ignoreCaseFlags As Integer, key As String, cascadeConstraints As Boolean) As Boolean
		SyncLock _entries
			Return Remove(If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key) Or &H40000000, _keys.Add(key)), -1, -1, -1, -1, cascadeConstraints)
		End SyncLock
	End Function

	Public Function Remove(ignoreCaseFlags As Integer, key0 As String, key1 As String, cascadeConstraints As Boolean) As Boolean
		SyncLock _entries
			Return Remove(
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				-1, -1, -1,
				cascadeConstraints
			)
		End SyncLock
	End Function

	Public Function Remove(ignoreCaseFlags As Integer, key0 As String, key1 As String, key2 As String, cascadeConstraints As Boolean) As Boolean
		SyncLock _entries
			Return Remove(
				If((ignoreCaseFlags And 4) = 4, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key2) Or &H40000000, _keys.Add(key2)),
				-1, -1,
				cascadeConstraints
			)
		End SyncLock
	End Function

	Public Function Remove(ignoreCaseFlags As Integer, key0 As String, key1 As String, key2 As String, key3 As String, cascadeConstraints As Boolean) As Boolean
		SyncLock _entries
			Return Remove(
				If((ignoreCaseFlags And 8) = 8, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 4) = 4, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key2) Or &H40000000, _keys.Add(key2)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key3) Or &H40000000, _keys.Add(key3)),
				-1,
				cascadeConstraints
			)
		End SyncLock
	End Function

	Public Function Remove(ignoreCaseFlags As Integer, key0 As String, key1 As String, key2 As String, key3 As String, key4 As String, cascadeConstraints As Boolean) As Boolean
		SyncLock _entries
			Return Remove(
				If((ignoreCaseFlags And 16) = 16, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 8) = 8, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				If((ignoreCaseFlags And 4) = 4, _caseIgnoreKeys.Add(key2) Or &H40000000, _keys.Add(key2)),
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key3) Or &H40000000, _keys.Add(key3)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key4) Or &H40000000, _keys.Add(key4)),
				cascadeConstraints
			)
		End SyncLock
	End Function

	Private Function Remove(keyIndex0 As Integer, keyIndex1 As Integer, keyIndex2 As Integer, keyIndex3 As Integer, keyIndex4 As Integer, cascadeConstraints As Boolean) As Boolean

		If _buckets IsNot Nothing Then

			Dim searchKey As New Key(keyIndex0, keyIndex1, keyIndex2, keyIndex3, keyIndex4)
			Dim blockIndex As Integer
			Dim entryIndex = GetEntryIndex(searchKey, (searchKey.HashCode And &H7FFFFFFF) Mod _buckets.Length, False)

			If entryIndex <> -1 Then

				Dim block = _entries.GetBlock(entryIndex, blockIndex)

				' Unlinks the entry from its siblings: its previous sibling, or the parent's
				' first-child slot when it had none, now points to its next sibling.
				If cascadeConstraints Then

					' Clearing the entry's own sibling links before RemoveSerial keeps the walk
					' from reaching the remaining siblings, so only the entry and its descendants
					' are freed.
					Dim nextSiblingEntryIndex = block(blockIndex).ClearNextSiblingEntryIndex
					Dim previousSiblingEntryIndex = block(blockIndex).ClearPreviousSiblingEntryIndex

					If previousSiblingEntryIndex <> -1 Then
						_entries.GetBlock(previousSiblingEntryIndex, blockIndex)(blockIndex).NextSiblingEntryIndex = nextSiblingEntryIndex
					ElseIf Not searchKey.IsFirstLevel Then

						Dim parentKey = searchKey.GetParentKey
						' The parent was created when this child was added; passing _unsetValue
						' finds it without touching its value.
						_entries.GetBlock(GetOrCreateEntryIndex(parentKey, _unsetValue), blockIndex)(blockIndex).FirstChildEntryIndex = nextSiblingEntryIndex

					End If

					If nextSiblingEntryIndex <> -1 Then
						_entries.GetBlock(nextSiblingEntryIndex, blockIndex)(blockIndex).PreviousSiblingEntryIndex = previousSiblingEntryIndex
					End If

					'Entry aus Buckets bzw. Werte setzen
					RemoveSerial(entryIndex)

				Else
					' The entry stays in the table, so the path still counts in Count and still
					' appears in GetKeys.
					block(blockIndex).Value = _unsetValue
				End If

				Return True

			End If

		End If

		Return False
	End Function

	''' <summary>
	''' Frees an entry and everything reachable through its first-child and next-sibling links,
	''' breadth first through a queue; -1 links are queued as well and skipped. Each freed entry is
	''' unlinked from its bucket chain, by moving the bucket head or by patching its predecessor's
	''' NextEntryIndex, before its slot returns to the buffer's free list.
	''' </summary>
	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Private Sub RemoveSerial(entryIndex As Integer)
		Dim blockIndex As Integer
		Dim queue As New Queue(Of Integer)
		queue.Enqueue(entryIndex)

		While queue.Count <> 0
			entryIndex = queue.Dequeue
			If entryIndex <> -1 Then

				Dim block = _entries.GetBlock(entryIndex, blockIndex)
				Dim bucketIndex = (block(blockIndex).GetHashCode And &H7FFFFFFF) Mod _buckets.Length
				Dim nextEntryIndex = _buckets(bucketIndex)
				Dim nextNextEntryIndex = block(blockIndex).NextEntryIndex
				block(blockIndex).Value = _unsetValue
				' The links are queued now because RemoveAt below overwrites the slot.
				queue.Enqueue(block(blockIndex).NextSiblingEntryIndex)
				queue.Enqueue(block(blockIndex).FirstChildEntryIndex)

				If nextEntryIndex = entryIndex Then

					_buckets(bucketIndex) = nextNextEntryIndex

				Else

					' Follows the chain from its head to the node whose NextEntryIndex is the
					' freed entry, then bridges over it.
					While nextEntryIndex <> -1

						block = _entries.GetBlock(nextEntryIndex, blockIndex)
						nextEntryIndex = block(blockIndex).NextEntryIndex

						If nextEntryIndex = entryIndex Then

							block(blockIndex).NextEntryIndex = nextNextEntryIndex
							Exit While

						End If

					End While

				End If

				_entries.RemoveAt(entryIndex)
			End If
		End While

	End Sub

	''' <summary>
	''' Creates three buckets on first use. Later calls move to the next size in the table, each a
	''' little more than double the last, and rebuild every chain by rehashing the entries at
	''' indexes 0 through the old length minus 1, which covers all entries when the count equals the
	''' old bucket count. Returns the new bucket count.
	''' </summary>
	<MethodImpl(MethodImplOptions.AggressiveInlining)>
	Protected Function Resize() As Integer

		Dim length As Integer
		Dim bucketsLength As Integer
		Dim entryIndex As Integer
		Dim blockIndex As Integer

		If _buckets Is Nothing Then

			_buckets = {-1, -1, -1}
			length = 3

		Else

			bucketsLength = _buckets.Length

			Select Case bucketsLength
				Case 3
					length = 7
				Case 7
					length = 17
				Case 17
					length = 37
				Case 37
					length = 79
				Case 79
					length = 163
				Case 163
					length = 331
				Case 331
					length = 673
				Case 673
					length = 1361
				Case 1361
					length = 2729
				Case 2729
					length = 5471
				Case 5471
					length = 10949
				Case 10949
					length = 21911
				Case 21911
					length = 43853
				Case 43853
					length = 87719
				Case 87719
					length = 175447
				Case 175447
					length = 350899
				Case 350899
					length = 701819
				Case 701819
					length = 1403641
				Case 1403641
					length = 2807303
				Case 2807303
					length = 5614657
				Case 5614657
					length = 11229331
				Case 11229331
					length = 22458671
				Case 22458671
					length = 44917381
				Case 44917381
					length = 89834777
				Case 89834777
					length = 179669557
				Case 179669557
					length = 359339171
				Case 359339171
					length = 718678369
				Case 718678369
					length = 1437356741
				Case 1437356741
					length = Integer.MaxValue
			End Select

			_buckets = New Integer(length - 1) {}

			' Slots are set to -1 in pairs; every size is odd, so the last slot is set after the
			' loop. Length 7 fills 0 to 5 in pairs, then 6.
			For i As Integer = 0 To length - 2 Step 2
				_buckets(i) = -1
				_buckets(i + 1) = -1
			Next

			_buckets(length - 1) = -1
			entryIndex = 0

			' Rehashes each full 4096-entry block; an old length of 5471 gives 5471 >> 12 = 1 full
			' block, indexes 0 to 4095.
			For i As Integer = 0 To (bucketsLength >> LargeBuffer.BufferExp) - 1
				UpdateEntries(_entries.GetBlock(entryIndex), entryIndex, LargeBuffer.BufferMask, length)
				entryIndex += LargeBuffer.BufferSize
			Next

			' Then rehashes the last partial block up to the old length's last index; for 5471
			' that is block 1, slots 0 to 1374, which are indexes 4096 to 5470.
			UpdateEntries(_entries.GetBlock(bucketsLength - 1, blockIndex), entryIndex, blockIndex, length)

		End If

		Return length

	End Function

	''' <summary>
	''' Sets value and returns True only when the path exists and holds a value other than
	''' _unsetValue; otherwise value is left as it was.
	''' </summary>
	Public Function TryGetValue(ignoreCaseFlags As Integer, key As String, ByRef value As Object) As Boolean
		SyncLock _entries
			Return TryGetValue(If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key) Or &H40000000, _keys.Add(key)), -1, -1, -1, -1, value)
		End SyncLock
	End Function

	Public Function TryGetValue(ignoreCaseFlags As Integer, key0 As String, key1 As String, ByRef value As Object) As Boolean
		SyncLock _entries
			Return TryGetValue(
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				-1, -1, -1, value
			)
		End SyncLock
	End Function

	Public Function TryGetValue(ignoreCaseFlags As Integer, key0 As String, key1 As String, key2 As String, ByRef value As Object) As Boolean
		SyncLock _entries
			Return TryGetValue(
				If((ignoreCaseFlags And 4) = 4, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key2) Or &H40000000, _keys.Add(key2)),
				-1, -1, value
			)
		End SyncLock
	End Function

	Public Function TryGetValue(ignoreCaseFlags As Integer, key0 As String, key1 As String, key2 As String, key3 As String, ByRef value As Object) As Boolean
		SyncLock _entries
			Return TryGetValue(
				If((ignoreCaseFlags And 8) = 8, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 4) = 4, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key2) Or &H40000000, _keys.Add(key2)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key3) Or &H40000000, _keys.Add(key3)),
				-1, value
			)
		End SyncLock
	End Function

	Public Function TryGetValue(ignoreCaseFlags As Integer, key0 As String, key1 As String, key2 As String, key3 As String, key4 As String, ByRef value As Object) As Boolean
		SyncLock _entries
			Return TryGetValue(
				If((ignoreCaseFlags And 16) = 16, _caseIgnoreKeys.Add(key0) Or &H40000000, _keys.Add(key0)),
				If((ignoreCaseFlags And 8) = 8, _caseIgnoreKeys.Add(key1) Or &H40000000, _keys.Add(key1)),
				If((ignoreCaseFlags And 4) = 4, _caseIgnoreKeys.Add(key2) Or &H40000000, _keys.Add(key2)),
				If((ignoreCaseFlags And 2) = 2, _caseIgnoreKeys.Add(key3) Or &H40000000, _keys.Add(key3)),
				If((ignoreCaseFlags And 1) = 1, _caseIgnoreKeys.Add(key4) Or &H40000000, _keys.Add(key4)),
				value
			)
		End SyncLock
	End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Function TryGetValue(keyIndex0 As Integer, keyIndex1 As Integer, keyIndex2 As Integer, keyIndex3 As Integer, keyIndex4 As Integer, ByRef value As Object) As Boolean

        If _buckets IsNot Nothing Then

            Dim searchKey As New Key(keyIndex0, keyIndex1, keyIndex2, keyIndex3, keyIndex4)
            Dim blockIndex As Integer
            Dim entryIndex = GetEntryIndex(searchKey, (searchKey.HashCode And &H7FFFFFFF) Mod _buckets.Length, True)

            If entryIndex <> -1 Then

                value = _entries.GetBlock(entryIndex, blockIndex)(blockIndex).Value
                Return True

            End If

        End If

        Return False

    End Function

    ''' <summary>
    ''' Pushes block(0) through block(maxBlockIndex) onto the heads of their buckets in the new
    ''' table, numbering them from offset; the new buckets start at -1, so old NextEntryIndex values
    ''' are simply overwritten.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Sub UpdateEntries(block As Entry(), offset As Integer, maxBlockIndex As Integer, length As Integer)
		For j = 0 To maxBlockIndex
			Dim bucket = (block(j).GetHashCode And &H7FFFFFFF) Mod length
			block(j).NextEntryIndex = _buckets(bucket)
			_buckets(bucket) = offset + j
		Next
	End Sub

	''' <summary>
	''' One stored path: Key identifies it, NextEntryIndex chains the bucket, and the child and
	''' sibling indexes form the tree, with -1 meaning no link. Fields are changed in place through
	''' the block array element; editing a copied local Entry changes nothing that is stored.
	''' </summary>
	Private Structure Entry

		Public ReadOnly Key As Key

		Public Value As Object
		Public NextEntryIndex As Integer
		Public FirstChildEntryIndex As Integer
		Public NextSiblingEntryIndex As Integer
		Public PreviousSiblingEntryIndex As Integer

		Public Sub New(key As Key, value As Object, nextEntryIndex As Integer)
			Me.Key = key
			Me.Value = value
			Me.NextEntryIndex = nextEntryIndex
			Me.FirstChildEntryIndex = -1
			Me.NextSiblingEntryIndex = -1
			Me.PreviousSiblingEntryIndex = -1
		End Sub

		Public Function ClearNextSiblingEntryIndex() As Integer

			Dim oldIndex = Me.NextSiblingEntryIndex
			Me.NextSiblingEntryIndex = -1

			Return oldIndex

		End Function

		Public Function ClearPreviousSiblingEntryIndex() As Integer

			Dim oldIndex = Me.PreviousSiblingEntryIndex
			Me.PreviousSiblingEntryIndex = -1

			Return oldIndex

		End Function

		''' <summary>
		''' The hash is compared first as a cheap filter, then all five indexes, so keys of
		''' different depth never match even when their hashes collide.
		''' </summary>
		Public Function Equals(ByRef key As Key) As Boolean
			Return Me.Key.HashCode = key.HashCode AndAlso Me.Key.KeyIndex0 = key.KeyIndex0 AndAlso Me.Key.KeyIndex1 = key.KeyIndex1 AndAlso Me.Key.KeyIndex2 = key.KeyIndex2 AndAlso Me.Key.KeyIndex3 = key.KeyIndex3 AndAlso Me.Key.KeyIndex4 = key.KeyIndex4
		End Function

		Public Overrides Function GetHashCode() As Integer
			Return Me.Key.HashCode
		End Function

		''' <summary>
		''' Returns the former first child so CreateRelationship can link it behind the new one.
		''' </summary>
		Public Function SetFirstChildEntryIndex(value As Integer) As Integer

			Dim precedingChildEntryIndex = FirstChildEntryIndex
			FirstChildEntryIndex = value

			Return precedingChildEntryIndex

		End Function

	End Structure

	''' <summary>
	''' A path of up to five interned indexes, filled from the left with -1 in unused slots, plus a
	''' hash computed once in the constructor.
	''' </summary>
	Private Structure Key

		Public ReadOnly HashCode As Integer
		Public ReadOnly KeyIndex0 As Integer
		Public ReadOnly KeyIndex1 As Integer
		Public ReadOnly KeyIndex2 As Integer
		Public ReadOnly KeyIndex3 As Integer
		Public ReadOnly KeyIndex4 As Integer
		''' <summary>
		''' All slots -1 and hash 0; GetParentKey returns it for first-level keys.
		''' </summary>
		Public Shared ReadOnly RootKey As Key = New Key(CObj(Nothing))

		Private Sub New(dummy As Object)
			Me.KeyIndex0 = -1
			Me.KeyIndex1 = -1
			Me.KeyIndex2 = -1
			Me.KeyIndex3 = -1
			Me.KeyIndex4 = -1
			Me.HashCode = 0
		End Sub

		Public Sub New(keyIndex0 As Integer, Optional keyIndex1 As Integer = -1, Optional keyIndex2 As Integer = -1, Optional keyIndex3 As Integer = -1, Optional keyIndex4 As Integer = -1)
			Me.KeyIndex0 = keyIndex0
			Me.KeyIndex1 = keyIndex1
			Me.KeyIndex2 = keyIndex2
			Me.KeyIndex3 = keyIndex3
			Me.KeyIndex4 = keyIndex4
			' The hash starts as the first index and folds in each further index only while the
			' slots are filled. Indexes (1, 2) give 1 * 718678369 + 2 = 718678371.
			Me.HashCode = keyIndex0
			If keyIndex1 > -1 Then
				Me.HashCode = GetHashCode(keyIndex1, GetPreHashCode(Me.HashCode))
				If keyIndex2 > -1 Then
					Me.HashCode = GetHashCode(keyIndex2, GetPreHashCode(Me.HashCode))
					If keyIndex3 > -1 Then
						Me.HashCode = GetHashCode(keyIndex3, GetPreHashCode(Me.HashCode))
						If keyIndex4 > -1 Then
							Me.HashCode = GetHashCode(keyIndex4, GetPreHashCode(Me.HashCode))
						End If
					End If
				End If
			End If
		End Sub

		Public Overrides Function GetHashCode() As Integer
			Return Me.HashCode
		End Function

		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Private Shared Overloads Function GetHashCode(keyIndex As Integer, preHashCode As Long) As Integer

			Dim preHashCodeWithIndex = preHashCode + keyIndex
			Dim result = CInt(preHashCodeWithIndex And 2147483647L)

			If (preHashCodeWithIndex And 2147483648L) = 0L Then
				Return result
			Else
				Return result Or &H40000000
			End If

		End Function

		''' <summary>
		''' Drops the last filled slot. The constructor rebuilds the hash from the remaining slots,
		''' so it matches the hash a direct lookup of the shorter path uses.
		''' </summary>
		Public Function GetParentKey() As Key
			If Me.KeyIndex1 = -1 Then
				Return RootKey
			ElseIf Me.KeyIndex2 = -1 Then
				Return New Key(Me.KeyIndex0)
			ElseIf Me.KeyIndex3 = -1 Then
				Return New Key(Me.KeyIndex0, Me.KeyIndex1)
			ElseIf Me.KeyIndex4 = -1 Then
				Return New Key(Me.KeyIndex0, Me.KeyIndex1, Me.KeyIndex2)
			Else
				Return New Key(Me.KeyIndex0, Me.KeyIndex1, Me.KeyIndex2, Me.KeyIndex3)
			End If
		End Function

		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Public Shared Function GetPreHashCode(keyIndex As Integer) As Long
			Return 718678369L * keyIndex
		End Function

		''' <summary>
		''' The root key also has KeyIndex1 = -1, which is why it is excluded here.
		''' </summary>
		Public ReadOnly Property IsFirstLevel() As Boolean
			Get
				Return Not Me.IsRoot AndAlso Me.KeyIndex1 = -1
			End Get
		End Property

		Public ReadOnly Property IsRoot() As Boolean
			Get
				' A first-level key with index 0 also has hash 0, so KeyIndex0 = -1 is what marks
				' the root.
				Return Me.HashCode = 0 AndAlso Me.KeyIndex0 = -1
			End Get
		End Property

	End Structure

	''' <summary>
	''' Items are kept in blocks of 4096 (1 &lt;&lt; 12): index i sits in block i &gt;&gt; 12 at
	''' slot i And 4095, so index 5000 is block 1, slot 904.
	''' </summary>
	Protected MustInherit Class LargeBuffer

		Public Const BufferExp As Integer = 12
		Public Const BufferMask As Integer = BufferSize - 1
		Public Const BufferSize As Integer = 1 << BufferExp

		Public MustOverride Sub Clear()

		Protected Sub New()
			'damit diese Klasse nur erweitert und nicht instanziiert werden kann
		End Sub

		Public Shared Function GetBlockIndex(index As Integer) As Integer
			Return index And BufferMask
		End Function

	End Class

	''' <summary>
	''' A growable store that gives each item a stable index and reuses freed slots through a
	''' free-index list; growing adds a block and never reallocates existing ones.
	''' </summary>
	Protected Class LargeBuffer(Of T)
		Inherits LargeBuffer

		''' <summary>
		''' Counts occupied slots only, so after removals the highest used index can be above Count
		''' - 1.
		''' </summary>
		Public Count As Integer
		Private _entries As T()()
		Private _freeIndexes As List(Of Integer)

		Public Sub New()
			Me.Clear()
		End Sub

		''' <summary>
		''' Reuses the most recently freed slot, taken off the end of the free list; otherwise it
		''' appends at index Count. Returns the slot index.
		''' </summary>
		Public Function Add(item As T) As Integer

			Dim freeIndexCount = If(_freeIndexes Is Nothing, -1, _freeIndexes.Count - 1)
			Dim index As Integer

			Try
				'ThreadAbortException wegen Resize verhindern
			Finally

				If freeIndexCount = -1 Then
					index = Count
				Else
					index = _freeIndexes(freeIndexCount)
					If freeIndexCount = 0 Then
						_freeIndexes = Nothing
					Else
						_freeIndexes.RemoveAt(freeIndexCount)
					End If
				End If

				Dim blockIndex = index And BufferMask
				' Only appended indexes can fall in a missing block: with Count 4096 and no free
				' slots the index is block 1, slot 0, so one block is added.
				If freeIndexCount = -1 AndAlso blockIndex = 0 Then Me.Resize()
				_entries(index >> BufferExp)(blockIndex) = item
				Count += 1

			End Try

			Return index
		End Function

		Public Overrides Sub Clear()
			Me.Count = 0
			Me._entries = Nothing
			Me._freeIndexes = Nothing
		End Sub

		''' <summary>
		''' A negative index, such as a -1 link, returns Nothing.
		''' </summary>
		Public Function GetBlock(index As Integer) As T()
			If index >= 0 Then
				Return _entries(index >> BufferExp)
			Else
				Return Nothing
			End If
		End Function

		''' <summary>
		''' blockIndex is written only for a non-negative index; for a negative one it keeps its
		''' prior value and Nothing is returned.
		''' </summary>
		Public Function GetBlock(index As Integer, ByRef blockIndex As Integer) As T()
			If index < 0 Then
				Return Nothing
			Else
				blockIndex = index And LargeBuffer.BufferMask
				Return _entries(index >> LargeBuffer.BufferExp)
			End If
		End Function

		Public Sub RemoveAt(index As Integer)
			Me.RemoveAt(index, Nothing)
		End Sub

		''' <summary>
		''' Pushes the index onto the free list, overwrites the slot with emptyItem and lowers
		''' Count; the overload without emptyItem writes the default of T.
		''' </summary>
		Public Sub RemoveAt(index As Integer, emptyItem As T)
			Dim blockIndex As Integer
			Try
				'ThreadAbortException wegen Resize verhindern

			Finally
				If _freeIndexes Is Nothing Then
					_freeIndexes = New List(Of Integer) From {index}
				Else
					_freeIndexes.Add(index)
				End If

				Me.GetBlock(index, blockIndex)(blockIndex) = emptyItem
				Count -= 1
			End Try

		End Sub

		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Private Sub Resize()

			Dim length = If(_entries Is Nothing, 0, _entries.Length)
			Dim entries = CType(Array.CreateInstance(GetType(T()), length + 1), T()())

			If length > 0 Then
				Array.Copy(_entries, entries, length)
			End If

			entries(length) = CType(Array.CreateInstance(GetType(T), LargeBuffer.BufferSize), T())
			_entries = entries

		End Sub

		''' <summary>
		''' Copies occupied slots in index order into an array of Count items, copying the ranges
		''' between freed slots and splitting each range at block borders. Range (4000, 4200) copies
		''' 96 items from block 0 at slot 4000, then 104 from block 1 at slot 0.
		''' </summary>
		Public Function ToArray() As T()

			Dim offset As Integer
			Dim copyCount As Integer
			Dim result As T()
			Dim maxArrayIndex As Integer
			Dim maxToBeCopied As Integer
			Dim maxThisStep As Integer

			offset = 0
			copyCount = Me.Count
			result = CType(Array.CreateInstance(GetType(T), copyCount), T())

			For Each range In Me.GetRanges

				maxArrayIndex = range.Item1 >> BufferExp
				maxThisStep = range.Item1 And BufferMask
				maxToBeCopied = range.Item2 - range.Item1
				copyCount = BufferSize - maxThisStep

				Do While maxToBeCopied > 0

					If maxToBeCopied <= copyCount Then
						Array.Copy(Me._entries(maxArrayIndex), maxThisStep, result, offset, maxToBeCopied)
						offset += maxToBeCopied
						Exit Do
					Else

						Array.Copy(Me._entries(maxArrayIndex), maxThisStep, result, offset, copyCount)
						offset += copyCount
						maxToBeCopied -= copyCount
						copyCount = BufferSize
						maxArrayIndex += 1
						maxThisStep = 0

					End If

				Loop

			Next

			Return result
		End Function

		''' <summary>
		''' Yields half-open ranges of occupied indexes: (0, Count) with no freed slots; otherwise
		''' the gaps between sorted freed indexes, ending at Count plus the free count. Count 5 with
		''' index 2 freed gives (0, 2) and (3, 6).
		''' </summary>
		Private Iterator Function GetRanges() As IEnumerable(Of Tuple(Of Integer, Integer))

			If Me._freeIndexes Is Nothing Then
				Yield New Tuple(Of Integer, Integer)(0, Me.Count)
			Else

				Dim maxValue As Integer
				Dim maxIndex As Integer

				maxValue = 0
				' Sorting reorders the free list in place, so after ToArray the next Add reuses
				' the highest freed index.
				Me._freeIndexes.Sort()
				maxIndex = Me._freeIndexes.Count - 1

				For index = 0 To maxIndex
					Yield New Tuple(Of Integer, Integer)(maxValue, Me._freeIndexes(index))
					maxValue = Me._freeIndexes(index) + 1
				Next

				Yield New Tuple(Of Integer, Integer)(maxValue, Me.Count + Me._freeIndexes.Count)

			End If

		End Function

	End Class

	''' <summary>
	''' Interns values: Add returns one stable index per distinct value under the optional comparer,
	''' and the indexer turns an index back into the value. Buckets chain entries held in a
	''' LargeBuffer, like the outer cache table.
	''' </summary>
	Protected Class LargeHashSet(Of TValue)

		''' <summary>
		''' Fixed hash for Nothing, so Nothing is interned without calling the comparer's
		''' GetHashCode.
		''' </summary>
		Private Const NullHashCode As Integer = 371857150
		Private _buckets As Integer()
		Private _comparer As IEqualityComparer(Of TValue)
		''' <summary>
		''' Nothing until the first Add or TryGetEntryIndex creates it through Resize.
		''' </summary>
		Public Entries As LargeBuffer(Of Entry)

		Public Sub New()
			Me.Clear()
		End Sub

		Public Sub New(comparer As IEqualityComparer(Of TValue))
			Me.New()
			Me._comparer = comparer
		End Sub

		''' <summary>
		''' Returns the index of an equal stored value, or stores the value and returns its new
		''' index; when the count has reached the bucket count, the table grows and every entry is
		''' rehashed first.
		''' </summary>
		Public Function Add(value As TValue) As Integer

			Dim length = If(Me._buckets Is Nothing, Me.Resize, _buckets.Length)
			Dim hashCode = GetHashCode(value)
			Dim bucketIndex = (hashCode And Integer.MaxValue) Mod length
			Dim entryIndex = GetEntryIndex(value, hashCode, bucketIndex)

			If entryIndex = -1 Then

				entryIndex = Me.Entries.Count

				If entryIndex = length Then

					length = Resize()
					bucketIndex = (hashCode And Integer.MaxValue) Mod length

					' The entry count equals the bucket length here, which is odd, so the loop
					' covers 0 to entryIndex - 2 in pairs and the last entry is rehashed
					' separately; seven entries rehash 0 to 5, then 6.
					For i = 0 To entryIndex - 2 Step 2
						UpdateEntry(i, length)
						UpdateEntry(i + 1, length)
					Next

					UpdateEntry(entryIndex - 1, length)

				End If

				' The returned index is the value the cache stores in a Key slot.
				entryIndex = Me.Entries.Add(New Entry(hashCode, value, Me._buckets(bucketIndex)))
				Me._buckets(bucketIndex) = entryIndex

			End If

			Return entryIndex

		End Function

		''' <summary>
		''' Entries also becomes Nothing, and Resize recreates it on the next Add.
		''' </summary>
		Public Sub Clear()
			Me._buckets = Nothing
			Me.Entries = Nothing
		End Sub

		''' <summary>
		''' GetEntryIndex(value, hashCode) needs buckets to exist, hence the Nothing check first.
		''' </summary>
		Public Function Contains(value As TValue) As Boolean
			Return Me._buckets IsNot Nothing AndAlso Me.GetEntryIndex(value, GetHashCode(value)) <> -1
		End Function

		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Protected Shared Function Equals(arg0 As TValue, arg1 As TValue, comparer As IEqualityComparer(Of TValue)) As Boolean
			If comparer IsNot Nothing Then
				Return comparer.Equals(arg0, arg1)
			ElseIf arg0 Is Nothing Then
				Return arg1 Is Nothing OrElse arg1.Equals(Nothing)
			Else
				Return arg0.Equals(arg1)
			End If
		End Function

		Public Function GetEntryIndex(value As TValue, hashCode As Integer) As Integer
			Return GetEntryIndex(value, hashCode, (hashCode And Integer.MaxValue) Mod Me._buckets.Length)
		End Function

		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Protected Function GetEntryIndex(value As TValue, hashCode As Integer, bucketIndex As Integer) As Integer

			Dim blockIndex As Integer
			Dim entryIndex = Me._buckets(bucketIndex)

			While entryIndex <> -1

				Dim block = Me.Entries.GetBlock(entryIndex, blockIndex)

				' The stored hash is compared first, so the comparer runs only for values with the
				' same hash.
				If block(blockIndex).HashCode = hashCode AndAlso Equals(value, block(blockIndex).Value, Me._comparer) Then
					Return entryIndex
				Else
					entryIndex = block(blockIndex).NextEntryIndex
				End If

			End While

			Return -1

		End Function

		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Protected Function GetHashCode(value As TValue) As Integer

			If value Is Nothing Then
				Return NullHashCode
			ElseIf Me._comparer Is Nothing Then
				Return value.GetHashCode
			Else
				Return Me._comparer.GetHashCode(value)
			End If

		End Function

		''' <summary>
		''' The cache uses this to turn Key slots back into strings.
		''' </summary>
		Default Public ReadOnly Property Item(index As Integer) As TValue
			Get
				Dim blockIndex As Integer
				Return Me.Entries.GetBlock(index, blockIndex)(blockIndex).Value
			End Get
		End Property

		''' <summary>
		''' Walks the bucket chain while tracking the preceding entry, then unlinks the match by
		''' patching the bucket head or that entry's NextEntryIndex and frees its slot for reuse.
		''' Returns False when the set is empty or the value is absent.
		''' </summary>
		Public Function Remove(value As TValue) As Boolean

			If Me._buckets Is Nothing Then Return False

			Dim length = Me._buckets.Length
			Dim hashCode = GetHashCode(value)
			Dim bucketIndex = (hashCode And Integer.MaxValue) Mod length
			Dim previousEntryIndex = -1
			Dim entryIndex = Me._buckets(bucketIndex)
			Dim blockIndex As Integer
			Dim previousBlockIndex As Integer
			Dim block As Entry() = Nothing
			Dim previousBlock As Entry() = Nothing

			While entryIndex >= 0

				block = Me.Entries.GetBlock(entryIndex, blockIndex)

				If block(blockIndex).HashCode = hashCode AndAlso Equals(value, block(blockIndex).Value, Me._comparer) Then
					Exit While
				Else
					previousEntryIndex = entryIndex
					previousBlockIndex = blockIndex
					previousBlock = block
					entryIndex = block(blockIndex).NextEntryIndex
				End If

			End While

			If entryIndex <> -1 Then

				If previousEntryIndex = -1 Then
					Me._buckets(bucketIndex) = block(blockIndex).NextEntryIndex
				Else
					previousBlock(previousBlockIndex).NextEntryIndex = block(blockIndex).NextEntryIndex
				End If

				Me.Entries.RemoveAt(entryIndex, Nothing)
				Return True

			Else
				Return False
			End If
		End Function

		''' <summary>
		''' The first call creates three buckets and a new entry buffer. Later calls step through
		''' the same size table as the cache and return all -1 buckets, leaving rehashing to Add.
		''' </summary>
		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Protected Function Resize() As Integer

			Dim length As Integer
			Dim bucketLength As Integer

			If _buckets Is Nothing Then

				_buckets = {-1, -1, -1}
				Me.Entries = New LargeBuffer(Of Entry)
				length = 3

			Else

				bucketLength = _buckets.Length

				Select Case bucketLength
					Case 3
						length = 7
					Case 7
						length = 17
					Case 17
						length = 37
					Case 37
						length = 79
					Case 79
						length = 163
					Case 163
						length = 331
					Case 331
						length = 673
					Case 673
						length = 1361
					Case 1361
						length = 2729
					Case 2729
						length = 5471
					Case 5471
						length = 10949
					Case 10949
						length = 21911
					Case 21911
						length = 43853
					Case 43853
						length = 87719
					Case 87719
						length = 175447
					Case 175447
						length = 350899
					Case 350899
						length = 701819
					Case 701819
						length = 1403641
					Case 1403641
						length = 2807303
					Case 2807303
						length = 5614657
					Case 5614657
						length = 11229331
					Case 11229331
						length = 22458671
					Case 22458671
						length = 44917381
					Case 44917381
						length = 89834777
					Case 89834777
						length = 179669557
					Case 179669557
						length = 359339171
					Case 359339171
						length = 718678369
					Case 718678369
						length = 1437356741
					Case 1437356741
						length = Integer.MaxValue
				End Select

				_buckets = New Integer(length - 1) {}

				For i As Integer = 0 To length - 2 Step 2
					_buckets(i) = -1
					_buckets(i + 1) = -1
				Next

				_buckets(length - 1) = -1

			End If

			Return length

		End Function

		''' <summary>
		''' Copies values block by block in index order, in pairs, with an odd last item copied
		''' separately, reading indexes 0 to Count - 1 straight from the blocks.
		''' </summary>
		Public Function ToArray() As TValue()

			Dim entryIndex As Integer
			Dim thisStep As Integer
			Dim result As TValue()

			If Me._buckets Is Nothing Then

				Return {}

			Else

				entryIndex = Me.Entries.Count
				thisStep = 0
				result = CType(Array.CreateInstance(GetType(TValue), entryIndex), TValue())

				Do While entryIndex > 0

					Dim block = Me.Entries.GetBlock(thisStep)

					If entryIndex >= LargeBuffer.BufferSize Then

						' A full block copies slots 0 to 4095 as pairs starting at 0, 2, and so on
						' up to 4094.
						For i = 0 To LargeBuffer.BufferMask - 1 Step 2
							result(thisStep + i) = block(i).Value
							result(thisStep + i + 1) = block(i + 1).Value
						Next

					Else

						For i = 0 To entryIndex - 2 Step 2
							result(thisStep + i) = block(i).Value
							result(thisStep + i + 1) = block(i + 1).Value
						Next

						If (entryIndex And 1) = 1 Then
							result(thisStep + entryIndex - 1) = block(entryIndex - 1).Value
						End If

					End If

					entryIndex -= LargeBuffer.BufferSize
					thisStep += LargeBuffer.BufferSize

				Loop

				Return result

			End If

		End Function

		''' <summary>
		''' Looks up without adding; on a fresh set it first creates empty buckets and the buffer.
		''' </summary>
		Public Function TryGetEntryIndex(value As TValue, ByRef entryIndex As Integer) As Boolean

			Dim length = If(_buckets Is Nothing, Resize, _buckets.Length)
			Dim hashCode = GetHashCode(value)
			Dim bucketIndex = (hashCode And Integer.MaxValue) Mod length

			entryIndex = GetEntryIndex(value, hashCode, bucketIndex)
			Return entryIndex <> -1

		End Function

		''' <summary>
		''' Pushes one entry onto the head of its bucket in the rebuilt table, overwriting its old
		''' chain link.
		''' </summary>
		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Protected Sub UpdateEntry(entryIndex As Integer, length As Integer)

			Dim blockIndex As Integer
			Dim block = Me.Entries.GetBlock(entryIndex, blockIndex)
			Dim bucket = (block(blockIndex).HashCode And Integer.MaxValue) Mod length

			block(blockIndex).NextEntryIndex = Me._buckets(bucket)
			Me._buckets(bucket) = entryIndex

		End Sub

		''' <summary>
		''' The stored hash spares rehashing and lookups from recomputing it.
		''' </summary>
		Public Structure Entry

			Public ReadOnly HashCode As Integer
			Public ReadOnly Value As TValue

			Public NextEntryIndex As Integer

			Public Sub New(hashCode As Integer, value As TValue, nextEntryIndex As Integer)
				Me.HashCode = hashCode
				Me.Value = value
				Me.NextEntryIndex = nextEntryIndex
			End Sub

		End Structure

	End Class

End Class
End Namespace
