Namespace Collections.Generic
	''' <summary>
	''' Represents a strongly typed, ordered linked list of objects.
	''' </summary>
	''' <remarks>
	''' This collection allows a item to occur multiple times, if you don't wish this set "unique" to true. 
	''' <see cref="System.Collections.Generic.LinkedList"/>
	''' </remarks>
	''' <typeparam name="TItem">Type of items to store</typeparam>
	Public Class LinkedList(Of TItem)
		Inherits LinkedListBase(Of TItem, LinkedList(Of TItem).LinkedListItem)

		''' <summary>
		''' Allows duplicates, the same as New(False).
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Creates a new instance of LinkedList
		''' </summary>
		''' <param name="unique">When true, you will not be able to insert the same value more than once. (
		''' <see cref="System.Collections.Generic.LinkedList"/>)</param>
		Public Sub New(unique As Boolean)
			MyBase.New(unique)
		End Sub

		Public Sub New(unique As Boolean, initialCapacity As Integer, maxIncrease As Integer)
			MyBase.New(unique, initialCapacity, maxIncrease)
		End Sub

		Protected Overrides Function CreateLinkedListItem(item As TItem) As LinkedListItem
			' The bucket gets this list and its backing list so that Next and Previous can reach
			' its neighbours. Index is left to the caller: AddCore sets it, and InsertCore relies
			' on the dirty range.
			Return New LinkedListItem(Me, _items, item)
		End Function

		''' <summary>
		''' Internal container or bucket used to hold items in the <see cref="LinkedList(Of TItem)"></see>.
		''' </summary>
		''' <remarks></remarks>
		Public NotInheritable Class LinkedListItem
			Inherits LinkedListItemBase(Of TItem, LinkedListItem)

			Public Sub New(owner As LinkedList(Of TItem), container As ArrayList(Of LinkedListItem), item As TItem)
				MyBase.New(owner, container, item)
			End Sub
		End Class

	End Class

End Namespace
