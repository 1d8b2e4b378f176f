Imports System.ComponentModel

Imports Lib04.Common
Imports Lib04.Collections.Generic

Namespace Collections
	''' <summary>
	''' Represents a collection of <see cref="Lib04.Common.DynamicProperty" /> instances, accessible by
	''' <see cref="Lib04.Common.DynamicProperty.PropertyName">PropertyName</see>.
	''' </summary>
	''' <seealso cref="Lib04.Common.DynamicProperty" />
	Public Class DynamicPropertyList
		Inherits MappedList(Of String, DynamicProperty)
		Implements INotifyPropertyChanged

		''' <summary>
		''' Initializes a new instance of <see cref="DynamicPropertyList" />.
		''' </summary>
		Public Sub New()
			' Keys are compared case-insensitively with the invariant culture, so "Name" and
			' "NAME" are the same key.
			MyBase.New(StringComparer.InvariantCultureIgnoreCase)
		End Sub
		''' <summary>
		''' Initializes a new instance of <see cref="DynamicPropertyList" /> using the specified <paramref name="properties" />.
		''' </summary>
		''' <param name="properties">The properties.</param>
		Public Sub New(ByVal ParamArray properties() As DynamicProperty)
			Me.New()
			AddRange(properties)
		End Sub

		''' <summary>
		''' When implemented in a derived class, extracts the key from the specified element.
		''' </summary>
		''' <param name="value">The element from which to extract the key.</param>
		''' <returns>
		''' The key for the specified element.
		''' </returns>
		Protected Overrides Function GetKey(ByVal value As DynamicProperty) As String
			' A null element yields a null key here instead of throwing.
			Return If(value Is Nothing, Nothing, value.PropertyName)
		End Function

		''' <summary>
		''' Adds an element to the Items collection.
		''' </summary>
		''' <param name="item">The object to add.</param>
		Protected Overrides Sub AddCore(ByVal item As DynamicProperty)
			MyBase.AddCore(item)
			' The handler is attached only after the base add returns, so an add that throws
			' leaves no subscription behind.
			AddHandler item.PropertyValueChanged, AddressOf Me.item_PropertyValueChanged
		End Sub
		''' <summary>
		''' Inserts an element into the Items collection at the specified index.
		''' </summary>
		''' <param name="index">The zero-based index at which item should be inserted.</param>
		''' <param name="item">The object to insert.</param>
		Protected Overrides Sub InsertCore(ByVal index As Integer, ByVal item As DynamicProperty)
			MyBase.InsertCore(index, item)
			AddHandler item.PropertyValueChanged, AddressOf Me.item_PropertyValueChanged
		End Sub
		''' <summary>
		''' Removes the element at the specified index of the Items collection.
		''' </summary>
		''' <param name="index">The zero-based index of the element to remove.</param>
		Protected Overrides Sub RemoveAtCore(ByVal index As Integer)
			' Detach before the base removal, because Me(index) must still refer to the item being
			' removed.
			RemoveHandler Me(index).PropertyValueChanged, AddressOf Me.item_PropertyValueChanged
			MyBase.RemoveAtCore(index)
		End Sub
		''' <summary>
		''' Removes all elements from the Items collection.
		''' </summary>
		Public Overrides Sub Clear()
			' Every item is unsubscribed before clearing; otherwise cleared items would keep this
			' list alive and keep raising PropertyChanged on it.
			For Each P As DynamicProperty In Me
				RemoveHandler P.PropertyValueChanged, AddressOf Me.item_PropertyValueChanged
			Next P
			MyBase.Clear()
		End Sub

		''' <summary>
		''' Occurs when a value of one of the items in the collection has been written.
		''' </summary>
		Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
		Private Sub item_PropertyValueChanged(ByVal sender As Object, ByVal e As Common.EventArgs)
			' The sender must be a DynamicProperty or the cast throws; the event reports the
			' item's PropertyName as the changed property.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(DirectCast(sender, DynamicProperty).PropertyName))
		End Sub
	End Class
End Namespace
