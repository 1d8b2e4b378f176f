#Region "Imports"

Imports System.Runtime.CompilerServices
Imports ObroFen.Common

#End Region

Namespace Collections.Generic
	''' <summary>
	''' A specialized hash-set alike collection where you are only interested in indices and not keys.
	''' </summary>
	''' <typeparam name="T">Type of values to store</typeparam>
	Public Structure UniqueValueCollection(Of T)

		Private Structure Entry
			Public HashCode As Integer ' Lower 31 bits of hash code, -1 if unused
			Public Item As T
			Public NextEntryIndex As Integer ' Index of next entry, -1 if last
		End Structure

		Private Const _nullHashCode As Integer = &H162A16FE ' A magic number signifying a null value, don't change this.

		Private _buckets() As Integer ' Stores 0-based indices into 'entries', -1 if unused
		Private ReadOnly _comparer As IEqualityComparer(Of T)
		''' <summary>
		''' As this is a structure, a copy shares both arrays but keeps its own _count, so always
		''' work through a single variable rather than copies.
		''' </summary>
		Private _count As Integer
		Private _entries() As Entry
		Private ReadOnly _minBucketsIndex As Integer

#Region "Constructors"

		''' <summary>
		''' Preallocates both arrays at the size NearestBucketSize returns. Every bucket starts at
		''' -1, meaning empty.
		''' </summary>
		Public Sub New(capacity As Integer)
			_minBucketsIndex = NearestBucketSize(capacity) - 1
			ReDim _buckets(0 To _minBucketsIndex)
			MemSet(_buckets, &HFF)
			ReDim _entries(0 To _minBucketsIndex)
		End Sub

		''' <summary>
		''' Leaves the arrays unset, so the first IndexOf allocates three slots.
		''' </summary>
		Public Sub New(comparer As IEqualityComparer(Of T))
			_comparer = comparer
		End Sub

		Public Sub New(capacity As Integer, comparer As IEqualityComparer(Of T))
			Me.New(capacity)
			_comparer = comparer
		End Sub

#End Region
#Region "Methods"

		''' <summary>
		''' Clears the index list
		''' </summary>
		Public Sub Clear()
			' Without a preset capacity the arrays are released and later rebuilt on demand.
			' Otherwise they return to their initial size.
			If _minBucketsIndex <> 0 Then
				ReDim _buckets(0 To _minBucketsIndex)
				MemSet(_buckets, &HFF)
				ReDim _entries(0 To _minBucketsIndex)
			Else
				_entries = Nothing
				_buckets = Nothing
			End If
			_count = 0
		End Sub

		''' <summary>
		''' Gets the number of unique entries.
		''' </summary>
		''' <value>Total number of unique entries</value>
		Public ReadOnly Property Count() As Integer
			Get
				Return _count
			End Get
		End Property

		''' <summary>
		''' Checks equality of 2 objects (to adhere to the IEqualityComparer(Of T))
		''' </summary>
		''' <param name="objA">First of the two objects to compare equality</param>
		''' <param name="objB">One the two objects to compare equal to or not</param>
		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Private Shadows Function Equals(objA As T, objB As T) As Boolean
			If objA Is Nothing Then Return objB Is Nothing OrElse objB.Equals(Nothing)
			Return objA.Equals(objB)
		End Function

		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Private Shadows Function GetHashCode(item As T) As Integer
			' Nothing gets a fixed hash so it can be stored and found like any other value.
			If item Is Nothing Then Return _nullHashCode
			' Find the correct lookup
			If _comparer Is Nothing Then Return item.GetHashCode

			' use the IEqualityComparer given by the constructor
			Return _comparer.GetHashCode(item)
		End Function

		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Private Function GetItemIndex(item As T, hashCode As Integer, bucketIndex As Integer) As Integer
			If _entries IsNot Nothing Then
				Dim index As Integer = _buckets(bucketIndex)
				If _comparer Is Nothing Then
					While index <> -1
						' The stored hash is compared first, so Equals runs only on chain entries
						' with a matching hash.
						If _entries(index).HashCode = hashCode AndAlso Equals(_entries(index).Item, item) Then
							Return index
						End If

						index = _entries(index).NextEntryIndex
					End While
				Else
					Do While index <> -1
						If _entries(index).HashCode = hashCode AndAlso _comparer.Equals(item, _entries(index).Item) Then
							Return index
						End If

						index = _entries(index).NextEntryIndex
					Loop
				End If
			End If

			Return -1
		End Function

		''' <summary>
		''' Tests whether the item exist in the data store and, if so, returns the first index, otherwise adds the entry and returns the new index
		''' </summary>
		''' <returns>Index of <em>item</em></returns>
		Public Function IndexOf(item As T) As Integer
			' Entries are only appended and only Clear removes them. A returned index therefore
			' stays valid until Clear, and indices run densely from 0 to Count - 1.
			Dim length As Integer = If(_entries Is Nothing, Resize(), _entries.Length)
			Dim hashCode As Integer = GetHashCode(item)
			' The sign bit is masked so Mod never gives a negative bucket: a hash of -5 becomes
			' 2147483643, which lands in bucket 4 of 7.
			Dim bucketIndex As Integer = (hashCode And &H7FFFFFFF) Mod length
			Dim itemIndex As Integer = If(_count = 0, -1, GetItemIndex(item, hashCode, bucketIndex))

			If itemIndex = -1 Then
				itemIndex = _count
				' Every slot is in use. After growing, the bucket is recomputed because it depends
				' on the length.
				If length = _count Then
					length = Resize()
					bucketIndex = (hashCode And &H7FFFFFFF) Mod length
				End If

				_entries(_count).HashCode = hashCode
				_entries(_count).Item = item
				_entries(_count).NextEntryIndex = _buckets(bucketIndex) ' Needs to be _buckets() and not bucketIndex as Item maybe be Resized above
				_buckets(bucketIndex) = _count
				_count += 1
			End If

			Return itemIndex
		End Function

		''' <summary>
		''' Gets the item-Index of the Item, this function does not seek to add <em>item</em> (i.e. IndexOf).
		''' </summary>
		''' <returns>Index of the <em>item</em> if exist, -1 if not</returns>
		''' <remarks>Use as an optimization if you want to check if index exist without registering</remarks>
		Public Function TryIndexOf(item As T) As Integer
			' Only looks up the item, and never allocates or adds.
			If _entries Is Nothing OrElse _count = 0 Then Return -1

			Dim length As Integer = _entries.Length
			Dim hashCode As Integer = GetHashCode(item)
			Dim bucketIndex As Integer = (hashCode And &H7FFFFFFF) Mod length

			Return GetItemIndex(item, hashCode, bucketIndex)
		End Function

		''' <summary>
		''' Seeks the item given an index
		''' </summary>
		''' <value>Item at the given <em>index</em></value> 
		Public Default ReadOnly Property Item(index As Integer) As T
			Get
				' Out-of-range indices return Nothing, the default of T.
				If index >= 0 AndAlso index < _count Then Return _entries(index).Item
				Return Nothing
			End Get
		End Property

		''' <summary>
		''' Gets a copy of the complete item collection.
		''' </summary>
		''' <value>Completely filled array of all items stored in this collection</value>
		''' <remarks>As only one array is allocated each call and the parts copied, a tight loop can break the L1 cache quiet fast. if such a situation occur, consider to work on the array in parts over several iterations. If you want to get the array for each iteration, consider that the array already have 'index' and instead read it directly from _entries().Item</remarks>
		Public ReadOnly Property Items() As T()
			Get
				Dim count As Integer = _count - 1
				Dim result() As T

				' With no entries this is ReDim (0 To -1), which gives an empty array.
				ReDim result(0 To count)

				If _count <> 0 Then
					Dim itemIndex As Integer = 0
					Dim tmp As Integer = count - 1

					' Copies two items per pass, and an odd count leaves the last one for the step
					' below. For 5 items the loop fills 0 to 3, then index 4.
					While itemIndex <= tmp
						result(itemIndex) = _entries(itemIndex).Item
						result(itemIndex + 1) = _entries(itemIndex + 1).Item
						itemIndex += 2
					End While

					If (_count And 1) = 1 Then
						result(count) = _entries(count).Item
					End If
				End If

				Return result
			End Get
		End Property

		''' <summary>
		''' Increases the index size
		''' </summary>
		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Private Shadows Function Resize() As Integer
			' Reached on the first IndexOf of a collection that has no arrays yet.
			If _entries Is Nothing Then
				ReDim _entries(0 To 2)
				_buckets = New Integer() {-1, -1, -1}
				Return 3 ' next prime for 2
			Else
				Dim entries() As Entry
				Dim length As Integer = _entries.Length
				Dim newSize As Integer

				' Each step a little more than doubles the size: 3, 7, 17, 37 and so on.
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
						newSize = Int32.MaxValue
				End Select

				' Buckets are rebuilt from scratch because each entry's bucket depends on the
				' length. Entries keep their positions, so returned indices do not change.
				ReDim _buckets(0 To newSize - 1)
				MemSet(_buckets, &HFF)
				ReDim entries(0 To newSize - 1)
				Array.Copy(_entries, entries, _entries.Length)
				_entries = entries

				For i = 0 To _count - 2 Step 2
					UpdateEntry(i, newSize)
					UpdateEntry(i + 1, newSize)
				Next
				UpdateEntry(_count - 1, newSize)

				Return newSize
			End If

		End Function

		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Private Shadows Sub UpdateEntry(entryIndex As Integer, length As Integer)
			' The entry is pushed to the head of its bucket's chain.
			Dim bucketIndex As Integer = (_entries(entryIndex).HashCode And &H7FFFFFFF) Mod length
			_entries(entryIndex).NextEntryIndex = _buckets(bucketIndex)
			_buckets(bucketIndex) = entryIndex
		End Sub

#End Region

	End Structure
End Namespace
