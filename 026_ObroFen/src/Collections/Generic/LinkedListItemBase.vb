Namespace Collections.Generic
	''' <summary>
	''' Internal container or bucket used to hold items in the <see cref="LinkedListBase(Of TItem, TInherited)"></see>.
	''' </summary>
	''' <typeparam name="TItem">The type of item handled in the LinkedListBase</typeparam>
	''' <typeparam name="TInherited">The inherited object of LinkedListItemBase (see pattern Curiously Recurring Template (CRP))</typeparam>
	''' <remarks>TInherited must inherit from LinkedListItemBase(Of TItem, TInherited). The implemented ListItems must inherit this class to keep the low-level operations consistent.</remarks>
	Public MustInherit Class LinkedListItemBase(Of TItem, TInherited As LinkedListItemBase(Of TItem, TInherited))
		Public ReadOnly Container As ArrayList(Of TInherited)
		''' <summary>
		''' Position in Container. It is set by the owner list and is only current after the owner's
		''' pending updates have run.
		''' </summary>
		Public Index As Integer
		Public Item As TItem
		Public ReadOnly Owner As LinkedListBase(Of TItem, TInherited)

		Protected Sub New(owner As LinkedListBase(Of TItem, TInherited), container As ArrayList(Of TInherited), item As TItem)
			Me.Container = container
			Me.Item = item
			Me.Owner = owner
		End Sub

		''' <summary>
		''' Gets the next item in collection that has the same item value.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public ReadOnly Property [Next]() As TInherited
			Get
				Dim newIndex As Integer

				' CleanUp runs first so that Index is current. The result is the neighbour by
				' position, whatever its value, and Nothing past the end.
				Owner.CleanUp()
				newIndex = Index + 1

				If Container.Count > newIndex Then Return Container.Item(newIndex)
				Return Nothing
			End Get
		End Property

		''' <summary>
		''' Gets the previous item in collection that has the same item value.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public ReadOnly Property Previous() As TInherited
			Get
				Dim newIndex As Integer

				' Like Next, this gives the neighbour before this one by position, and Nothing at
				' the start.
				Owner.CleanUp()
				newIndex = Index - 1

				If newIndex >= 0 Then Return Container.Item(newIndex)
				Return Nothing
			End Get
		End Property

	End Class

End Namespace
