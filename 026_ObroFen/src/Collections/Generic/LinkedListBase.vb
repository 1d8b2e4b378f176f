Imports ObroFen.Common
Imports ObroFen.Interfaces.Generic

Namespace Collections.Generic
	''' <summary>
	''' Represents a strongly typed, ordered linked list of objects.
	''' </summary>
	''' <remarks>
	''' This collection allows a item to occur multiple times, if you don't wish this set "unique" to true. 
	''' <see cref="System.Collections.Generic.LinkedList"/>
	''' </remarks>
	''' <typeparam name="TItem">Type of items to store</typeparam>
	''' <typeparam name="TLinkedListItem">Type of container or bucket which hold the items</typeparam>
	Public MustInherit Class LinkedListBase(Of TItem, TLinkedListItem As LinkedListItemBase(Of TItem, TLinkedListItem))
		Implements IList(Of TItem)
		Implements Global.System.Collections.Specialized.INotifyCollectionChanged

		''' <summary>
		''' Closed range of list positions whose buckets may hold a stale Index; Lower never exceeds
		''' Upper.
		''' </summary>
		Protected Class Interval
			Public Lower As Integer
			Public Upper As Integer

			''' <summary>
			''' Arguments may come in either order: Create(5, 2) gives Lower 2, Upper 5.
			''' </summary>
			Public Shared Function Create(arg0 As Integer, arg1 As Integer) As Interval
				If arg0 > arg1 Then Return New Interval(arg1, arg0)
				Return New Interval(arg0, arg1)
			End Function

			Private Sub New(lower As Integer, upper As Integer)
				Me.Lower = lower
				Me.Upper = upper
			End Sub

			''' <summary>
			''' Union as one covering range, so any gap between the two is marked too: [2,4] + [7,9]
			''' gives [2,9]. A Nothing operand yields the other, which lets "_dirty +=" start from
			''' an unset range.
			''' </summary>
			Public Shared Operator +(arg0 As Interval, arg1 As Interval) As Interval
				If arg0 Is Nothing Then Return arg1
				If arg1 Is Nothing Then Return arg0
				Return New Interval(Math.Min(arg0.Lower, arg1.Lower), Math.Max(arg0.Upper, arg1.Upper))
			End Operator

		End Class

		''' <summary>
		''' Internal enumerator class
		''' </summary>
		''' <remarks>
		''' For performance reasons, prefer using a <c>for</c> loop over the Count and <see cref="LinkedListBase(Of TItem, TLinkedListItem).Item(Integer)">indexer property</see>.
		''' </remarks>
		Private Class Enumerator
			Implements IEnumerator(Of TItem)

			Private _currentIndex As Integer = -1
			Private _owner As LinkedListBase(Of TItem, TLinkedListItem)

			Public Sub New(owner As LinkedListBase(Of TItem, TLinkedListItem))
				Me._owner = owner
			End Sub

			''' <summary>
			''' Reads the owner's current list on every call, so changes made while enumerating are
			''' not detected and the position simply moves on. Out-of-range positions return Nothing
			''' instead of throwing.
			''' </summary>
			Public ReadOnly Property Current As TItem Implements IEnumerator(Of TItem).Current
				Get
					If _currentIndex >= _owner.Count OrElse _currentIndex < 0 Then Return Nothing
					Return _owner._items(_currentIndex).Item
				End Get
			End Property

			Private ReadOnly Property _Current As Object Implements IEnumerator.Current
				Get
					Return Current
				End Get
			End Property

			Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
				_currentIndex += 1
				Return _currentIndex < _owner._items.Count
			End Function

			Public Sub Reset() Implements IEnumerator.Reset
				_currentIndex = -1
			End Sub

#Region "IDisposable Support"
			Private disposedValue As Boolean ' To detect redundant calls

			' IDisposable
			Protected Overridable Sub Dispose(disposing As Boolean)
				If Not Me.disposedValue Then
					If disposing Then
					End If
				End If
				Me.disposedValue = True
			End Sub

			Public Sub Dispose() Implements IDisposable.Dispose
				Dispose(True)
				GC.SuppressFinalize(Me)
			End Sub

#End Region

		End Class

#Region "Events"

		''' <summary>
		''' Do note that this event has the same implementation as its interface member. They are the same event, if you assign a delegate to either one, both are affected.
		''' </summary>
		Public Event CollectionChanged As Global.System.Collections.Specialized.NotifyCollectionChangedEventHandler Implements Global.System.Collections.Specialized.INotifyCollectionChanged.CollectionChanged

#End Region
#Region "Variables"

		''' <summary>
		''' Will give a range of items in the bucket indexed by hashCodes that has changed index (Add, Remove, Move changes the index). This is so to prevent recalculation of all the indices at each change.
		''' </summary>
		Protected _dirty As Interval
		''' <summary>
		''' Positions in this list are the source of truth. A bucket's Index may lag behind until
		''' UpdateIndices runs.
		''' </summary>
		Protected _items As ArrayList(Of TLinkedListItem)
		''' <summary>
		''' Maps each value to every bucket holding it, so Contains and lookups need no scan.
		''' </summary>
		Protected _map As New OneToManyDictionary(Of TItem, TLinkedListItem)
		Protected _unique As Boolean

#End Region
#Region "Constructors"

		Protected Sub New()
			Me.New(False)
		End Sub

		Protected Sub New(unique As Boolean)
			_unique = unique
			_items = New ArrayList(Of TLinkedListItem)()
		End Sub

		Protected Sub New(unique As Boolean, initialCapacity As Integer, maxIncrease As Integer)
			_unique = unique
			_items = New ArrayList(Of TLinkedListItem)(initialCapacity, maxIncrease)
		End Sub

#End Region
#Region "Properties"

		''' <summary>
		''' Override this property to expose the same information
		''' </summary>
		''' <returns></returns>
		Public Overridable ReadOnly Property Count As Integer Implements ICollection(Of TItem).Count
			Get
				Return _items.Count
			End Get
		End Property

		Public Overridable ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of TItem).IsReadOnly
			Get
				Return _map.IsSealed
			End Get
		End Property

		Public Property Item(index As Integer) As TItem Implements IList(Of TItem).Item
			Get
				If index >= 0 AndAlso index < _items.Count Then
					Return _items(index).Item
				End If
				Return Nothing
			End Get
			Set(value As TItem)
				' Out-of-range indices are ignored on write and return Nothing on read. With
				' unique set, assigning a value already present, including the current one, does
				' nothing and raises no event.
				If index >= 0 AndAlso index < _items.Count Then
					If Not _unique OrElse Not _map.ContainsKey(value) Then
						Dim listItem As TLinkedListItem = _items(index)
						' Built before the bucket changes, so the old item can still be read for
						' the event.
						Dim args As New Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs(Global.System.Collections.Specialized.NotifyCollectionChangedAction.Replace, value, listItem.Item, index)

						_map.Remove(listItem.Item, listItem)
						' The bucket keeps its position, so no indices go stale here.
						_map.Add(value, listItem)

						listItem.Item = value

						OnCollectionChanged(args)
					End If
				End If
			End Set
		End Property

		''' <summary>
		''' Calculated the real index of each element.
		''' </summary>
		''' <value>An <c>Array</c> of <see cref="Integer"></see></value>
		''' <remarks>This property is substantially slower then <see cref="IndexOf(TItem)"></see></remarks>
		Public ReadOnly Property IndexOfAll(item As TItem) As Integer()
			Get
				If _map.ContainsKey(item) Then
					' Indices are refreshed first because buckets in the dirty range may still
					' hold old positions.
					If Not _dirty Is Nothing Then UpdateIndices()
					Return _map.Values(item).Select(Function(listItem) listItem.Index).ToArray
				End If
				Return New Integer() {}
			End Get
		End Property

#End Region
#Region "Methods"

		Public Sub Add(item As TItem) Implements ICollection(Of TItem).Add
			AddCore(item)
		End Sub

		Protected MustOverride Function CreateLinkedListItem(item As TItem) As TLinkedListItem

		''' <summary>
		''' Empties the Linked List of all objects.
		''' </summary>
		Public Overridable Sub Clear() Implements ICollection(Of TItem).Clear
			_map.Clear()
			_items.Clear()
			' Dropped so that no later refresh walks a range taken from the emptied list.
			_dirty = Nothing
			OnCollectionChanged(New Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs(Global.System.Collections.Specialized.NotifyCollectionChangedAction.Reset))
		End Sub

		''' <summary>
		''' Checks whether the LinkedList contains the given item.
		''' </summary>
		''' <param name="item">Item to check</param>
		''' <returns>'true' when the item was found, 'false' otherwise</returns>
		Public Function Contains(item As TItem) As Boolean Implements ICollection(Of TItem).Contains
			Return _map.ContainsKey(item)
		End Function

		''' <summary>
		''' Copies the elements of the LinkedList to an Array, starting at a particular Array index.
		''' </summary>
		''' <param name="array">The one-dimensional Array that is the destination of the elements copied from LinkedList. The Array must have zero-based indexing</param>
		''' <param name="arrayIndex">The zero-based index in the array at which copying begins</param>
		Public Sub CopyTo(array() As TItem, arrayIndex As Integer) Implements ICollection(Of TItem).CopyTo
			Me.Select(Function(item) item).ToArray.CopyTo(array, arrayIndex)
		End Sub

		''' <summary>
		''' Internally used enumerator.
		''' </summary>
		''' <returns><see cref="IEnumerator"></see></returns>
		Private Function IEnumerableOf_GetEnumerator() As IEnumerator(Of TItem) Implements IEnumerable(Of TItem).GetEnumerator
			Return New Enumerator(Me)
		End Function

		''' <summary>
		''' Gets an IEnumerator(Of TItem) for this object.
		''' </summary>
		''' <returns><see cref="IEnumerator"></see></returns>
		Public Overridable Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return IEnumerableOf_GetEnumerator()
		End Function

		''' <summary>
		''' Gets the index of the first occurrence of the given item
		''' </summary>
		''' <param name="item">Item to find</param>
		''' <returns>Index value when found, otherwise -1</returns>
		Public Function IndexOf(item As TItem) As Integer Implements IList(Of TItem).IndexOf
			' Pending index updates are applied before the bucket's Index is read.
			If Not _dirty Is Nothing Then UpdateIndices()
			If Not _map.ContainsKey(item) Then Return -1
			Return _map.Values(item).Min(Function(listItem) listItem.Index)
		End Function

		''' <summary>
		''' Inserts an item to the LinkedList at the specified index.
		''' </summary>
		''' <param name="index">The zero-based index at which "item" should be inserted.</param>
		''' <param name="item">Item to insert.</param>
		Public Sub Insert(index As Integer, item As TItem) Implements IList(Of TItem).Insert
			InsertCore(index, item)
		End Sub

		Protected Overridable Sub OnCollectionChanged(e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
			RaiseEvent CollectionChanged(Me, e)
		End Sub

		Protected Overridable Function AddCore(item As TItem) As TLinkedListItem
			If Not _unique OrElse Not _map.ContainsKey(item) Then
				' Appending shifts no other position, so only the new bucket's Index is set and
				' the dirty range is left alone.
				Dim index As Integer = _items.Count
				Dim listItem As TLinkedListItem

				listItem = CreateLinkedListItem(item)
				listItem.Index = index

				_items.Add(listItem)
				_map.Add(item, listItem)

				OnCollectionChanged(New Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs(Global.System.Collections.Specialized.NotifyCollectionChangedAction.Add, item, index))
				Return listItem
			End If
			' Only reached with unique set and a value already present. Nothing is added and no
			' event is raised.
			Return Nothing
		End Function

		''' <summary>
		''' Re-calculates the indices for the collection in case it has not been done already. Its behavior should be transparent; but if you want to control when object work is done, call this method.
		''' </summary>
		Public Sub CleanUp()
			If Not _dirty Is Nothing Then UpdateIndices()
		End Sub

		Protected Overridable Function InsertCore(index As Integer, item As TItem) As TLinkedListItem
			Dim length As Integer = _items.Count
			' Negative indices become 0, and anything at or past Count becomes an append.
			index = Math.Max(0, index)

			If index >= length Then
				Return AddCore(item)
			ElseIf Not _unique OrElse Not _map.ContainsKey(item) Then
				Dim listItem As TLinkedListItem = CreateLinkedListItem(item)

				_items.Insert(index, listItem)
				_map.Add(listItem.Item, listItem)

				' The new bucket's Index is never set here. It and every bucket after it are
				' covered by the dirty range instead: inserting at 2 into 5 items marks [2,5].
				_dirty += Interval.Create(index, _items.Count - 1)

				OnCollectionChanged(New Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs(Global.System.Collections.Specialized.NotifyCollectionChangedAction.Add, item, index))
				Return listItem
			End If
			Return Nothing
		End Function

		''' <summary>
		''' Move item at oldIndex to newIndex.
		''' </summary>
		Public Overridable Sub Move(oldIndex As Integer, newIndex As Integer) Implements IList(Of TItem).Move
			Dim length As Integer = _items.Count

			' Out-of-range or equal indices are ignored without an event.
			If oldIndex >= 0 AndAlso newIndex >= 0 AndAlso oldIndex < length AndAlso newIndex < length AndAlso oldIndex <> newIndex Then
				_items.Move(oldIndex, newIndex)
				If (oldIndex < newIndex) Then
					' Only positions between the two indices shift, so moving 1 to 4 marks [1,4].
					_dirty += Interval.Create(oldIndex, newIndex)
				Else
					_dirty += Interval.Create(newIndex, oldIndex)
				End If

				' Read after the move, so newIndex holds the moved item.
				OnCollectionChanged(New Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs(
						Global.System.Collections.Specialized.NotifyCollectionChangedAction.Move,
						_items.Item(newIndex).Item, newIndex, oldIndex
					))
			End If
		End Sub

		''' <summary>
		''' Removes the specified item from the LinkedListBase.
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Function Remove(item As TItem) As Boolean Implements ICollection(Of TItem).Remove
			If _map.ContainsKey(item) Then
				' Removes the first occurrence in list order.
				Remove(_items(IndexOf(item)))
				Return True
			End If
			Return False
		End Function

		Protected Overridable Sub Remove(listItem As TLinkedListItem)
			' Must run first, because RemoveAt below uses listItem.Index, which could be stale.
			If Not _dirty Is Nothing Then UpdateIndices()

			_map.Remove(listItem.Item, listItem)
			_items.RemoveAt(listItem.Index)

			' Buckets after the removed one moved down by one and are renumbered at once. Removing
			' the last of 5 items gives the empty range (4, 3).
			UpdateIndices(listItem.Index, _items.Count - 1)

			' listItem.Index still holds the position the item was removed from, which the event
			' reports.
			OnCollectionChanged(New Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs(Global.System.Collections.Specialized.NotifyCollectionChangedAction.Remove, listItem.Item, listItem.Index))
		End Sub

		''' <summary>
		''' Removes all occurences of <em>item</em>
		''' </summary>
		Public Sub RemoveAll(item As TItem)
			If Not _map.ContainsKey(item) Then Return
			For Each listItem As TLinkedListItem In _map.Values(item).ToArray()
				Remove(listItem)
			Next
		End Sub

		''' <summary>
		''' Removes the item at specified index.
		''' </summary>
		''' <param name="index"></param>
		''' <remarks></remarks>
		Public Overridable Sub RemoveAt(index As Integer) Implements IList(Of TItem).RemoveAt
			Dim length As Integer = _items.Count

			' Out-of-range indices are ignored without an event.
			If index >= 0 AndAlso index < length Then
				Remove(_items(index))
			End If
		End Sub

		Protected Overridable Sub UpdateIndices()
			' Upper is capped at the last position, so a range marked against a longer list cannot
			' read past the end.
			UpdateIndices(_dirty.Lower, Math.Min(_items.Count - 1, _dirty.Upper))
			_dirty = Nothing
		End Sub

		Protected Overridable Sub UpdateIndices(minIndex As Integer, maxIndex As Integer)
			Dim items() As TLinkedListItem = _items.GetItems

			For i As Integer = minIndex To maxIndex
				items(i).Index = i
			Next
		End Sub

#End Region

	End Class

End Namespace
