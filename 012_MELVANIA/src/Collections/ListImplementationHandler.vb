' Wraps an IList so that callers work with TImplementation objects while the list stores TListItem
' objects obtained through the base class's GetOrCreateItem. Insert and Set store that resulting
' item at the given position and return it, so callers get the stored instance.
Imports System.Collections.Generic

Namespace Collections
''' <summary>
''' ListImplementationHandler
''' </summary>
Public Class ListImplementationHandler(Of TList As System.Collections.Generic.IList(Of TListItem),
                                           TListItem As {Class, TImplementation, IEquatable(Of TListItem)},
                                           TImplementation As Class)
    Inherits CollectionImplementationHandlerBase(Of TList, TListItem, TImplementation)


    Public Sub New(items As TList,
                   itemCallback As Func(Of TImplementation, TListItem))
        MyBase.New(items, itemCallback)

    End Sub

    Protected Overrides Sub Add(item As TListItem)
        ' Inserting at Count appends to the end.
        Items.Insert(Items.Count, item)
    End Sub

    Public Function Insert(index As Integer,
                           item As TImplementation) As TListItem
        Dim newItem = Me.GetOrCreateItem(item)
        Items.Insert(index, newItem)
        Return newItem
    End Function

    Public Function [Set](index As Integer,
                          item As TImplementation) As TListItem
        Dim newItem = GetOrCreateItem(item)
        Items.Item(index) = newItem
        Return newItem
    End Function

    Public Function IndexOf(item As TImplementation) As Integer
        Dim comparisonItem = TryCast(item, TListItem)

        ' Nothing, or an object that is not a TListItem, cannot be in the list, so -1 is returned
        ' without searching.
        If comparisonItem Is Nothing Then Return -1

        Return Items.IndexOf(comparisonItem)
    End Function

End Class
End Namespace
