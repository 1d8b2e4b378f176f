' Adds the affected item, and the previous item where known, to the standard list-change
' arguments. Each constructor forwards its change type and indexes or descriptor to the matching
' base constructor.
Imports System.ComponentModel

Namespace ComponentModel.Generic
    Public Class ListChangedEventArgs(Of TItem)
        Inherits ListChangedEventArgs

        Public ReadOnly Item As TItem
        Public ReadOnly OldItem As TItem

        Public Sub New(item As TItem, listChangedType As ListChangedType, newIndex As Integer)
            MyBase.New(listChangedType, newIndex)
            Me.Item = item
            ' For a deletion, the removed item is both Item and OldItem; other change types leave
            ' OldItem at its default.
            If listChangedType = ListChangedType.ItemDeleted Then
                Me.OldItem = item
            End If
        End Sub

        Public Sub New(item As TItem, listChangedType As ListChangedType, pd As PropertyDescriptor)
            MyBase.New(listChangedType, pd)
            Me.Item = item
        End Sub

        Public Sub New(item As TItem, listChangedType As ListChangedType, newIndex As Integer, oldIndex As Integer)
            MyBase.New(listChangedType, newIndex, oldIndex)
            Me.Item = item
        End Sub

        Public Sub New(item As TItem, listChangedType As ListChangedType, newIndex As Integer, pd As PropertyDescriptor)
            MyBase.New(listChangedType, newIndex, pd)
            Me.Item = item
        End Sub

        ''' <summary>
        ''' Describes the replacement of the item at index: the change type is always ItemChanged,
        ''' and both the new and the previous item are kept.
        ''' </summary>
        Public Sub New(item As TItem, oldItem As TItem, index As Integer)
            MyBase.New(ListChangedType.ItemChanged, index)
            Me.Item = item
            Me.OldItem = oldItem
        End Sub

    End Class
End Namespace
