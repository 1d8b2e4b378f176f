Imports System.ComponentModel

Imports Lib04.Interfaces
Imports Lib04.Collections.Generic
Imports Lib04.Common

Namespace Collections
    ''' <summary>
    ''' Represents a collection of <see cref="ReflectedProperty" /> instances, accessible by 
    ''' <see cref="ReflectedProperty.PropertyName">PropertyName</see>
    ''' </summary>
    ''' <remarks>
    ''' <see cref="ReflectedProperty" /> instances represent properties of an object and their values.
    ''' When properties are added to the collection, the collection will automatically enumerate
    ''' the properties of the provided target and their values.
    ''' </remarks>
    ''' <seealso cref="ReflectedProperty">ReflectedProperty</seealso>
    Public Class ReflectedPropertyList
        Inherits MappedList(Of String, ReflectedProperty)
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' One provider is shared by every item added or inserted into this list.
        ''' </summary>
        Private _targetProvider As ITargetProvider

        ''' <summary>
        ''' Initializes a new instance of <see cref="ReflectedPropertyList" />.
        ''' </summary>
        Public Sub New(ByVal targetProvider As ITargetProvider)
            ' Stored as given; a null provider is accepted and handed to each item.
            _targetProvider = targetProvider
        End Sub

        ''' <summary>
        ''' When implemented in a derived class, extracts the key from the specified element.
        ''' </summary>
        ''' <param name="value">The element from which to extract the key.</param>
        ''' <returns>
        ''' The key for the specified element.
        ''' </returns>
        Protected Overrides Function GetKey(ByVal value As ReflectedProperty) As String
            ' The element must not be Nothing; a null item fails here with a
            ' NullReferenceException.
            Return value.PropertyName
        End Function

        ''' <summary>
        ''' Adds an element to the Items collection.
        ''' </summary>
        ''' <param name="item">The object to add.</param>
        Protected Overrides Sub AddCore(ByVal item As ReflectedProperty)
            ' The base add runs first, so an add that throws leaves the item's provider and
            ' subscriptions untouched.
            MyBase.AddCore(item)
            item.TargetProvider = _targetProvider
            AddHandler item.PropertyValueChanged, AddressOf Me.item_PropertyValueChanged
            AddHandler item.PropertyValueRead, AddressOf Me.item_PropertyValueRead
            AddHandler item.PropertyValueWritten, AddressOf Me.item_PropertyValueWritten
        End Sub

        ''' <summary>
        ''' All three handlers are detached from every item before clearing; the items keep the
        ''' TargetProvider they were given.
        ''' </summary>
        Public Overrides Sub Clear()
            For Each P As ReflectedProperty In Me
                RemoveHandler P.PropertyValueChanged, AddressOf Me.item_PropertyValueChanged
                RemoveHandler P.PropertyValueRead, AddressOf Me.item_PropertyValueRead
                RemoveHandler P.PropertyValueWritten, AddressOf Me.item_PropertyValueWritten
            Next P

            MyBase.Clear()
        End Sub

        ''' <summary>
        ''' Inserts an element into the Items collection at the specified index.
        ''' </summary>
        ''' <param name="index">The zero-based index at which item should be inserted.</param>
        ''' <param name="item">The object to insert.</param>
        Protected Overrides Sub InsertCore(ByVal index As Integer, ByVal item As ReflectedProperty)
            ' Same order as AddCore: insert, then assign the provider, then subscribe.
            MyBase.InsertCore(index, item)
            item.TargetProvider = _targetProvider
            AddHandler item.PropertyValueChanged, AddressOf Me.item_PropertyValueChanged
            AddHandler item.PropertyValueRead, AddressOf Me.item_PropertyValueRead
            AddHandler item.PropertyValueWritten, AddressOf Me.item_PropertyValueWritten
        End Sub
        ''' <summary>
        ''' Removes the element at the specified index of the Items collection.
        ''' </summary>
        ''' <param name="index">The zero-based index of the element to remove.</param>
        Protected Overrides Sub RemoveAtCore(ByVal index As Integer)
            ' All three detaches read the item through Me(index), so they must run before the base
            ' removal.
            RemoveHandler Me(index).PropertyValueChanged, AddressOf Me.item_PropertyValueChanged
            RemoveHandler Me(index).PropertyValueRead, AddressOf Me.item_PropertyValueRead
            RemoveHandler Me(index).PropertyValueWritten, AddressOf Me.item_PropertyValueWritten
            MyBase.RemoveAtCore(index)
        End Sub

        ''' <summary>
        ''' Occurs when a value of one of the items in the collection has been written.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' The sender must be a ReflectedProperty or the cast throws.
        ''' </summary>
        Private Sub item_PropertyValueChanged(ByVal sender As Object, ByVal e As Common.EventArgs)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(DirectCast(sender, ReflectedProperty).PropertyName))
        End Sub
        ''' <summary>
        ''' Occurs when a value of one of the items in the collection has been read.
        ''' </summary>
        Public Event PropertyValueRead(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
        ''' <summary>
        ''' Read and write notifications reuse PropertyChangedEventArgs only to carry the property
        ''' name.
        ''' </summary>
        Private Sub item_PropertyValueRead(ByVal sender As Object, ByVal e As Common.EventArgs)
            RaiseEvent PropertyValueRead(Me, New PropertyChangedEventArgs(DirectCast(sender, ReflectedProperty).PropertyName))
        End Sub
        ''' <summary>
        ''' Occurs when a value of one of the items in the collection has been written.
        ''' </summary>
        Public Event PropertyValueWritten(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
        Private Sub item_PropertyValueWritten(ByVal sender As Object, ByVal e As Common.EventArgs)
            RaiseEvent PropertyValueWritten(Me, New PropertyChangedEventArgs(DirectCast(sender, ReflectedProperty).PropertyName))
        End Sub
    End Class
End Namespace
