' Declares two collection contracts. One is a list usable as both IList and IReadOnlyList, with
' sorting overloads and an AddSorted returning an Integer. The other is an item that exposes its
' parent and children.
Imports System.Collections.Generic

Namespace Core.Collections
    Public Interface ISortableList(Of T)
        Inherits IList(Of T), IReadOnlyList(Of T)
        Function AddSorted(item As T) As Integer
        Sub Sort()
        Sub Sort(comparer As IComparer(Of T))
        Sub Sort(index As Integer, count As Integer, comparer As IComparer(Of T))
        Sub Sort(comparison As Comparison(Of T))
    End Interface
    Public Interface IHierarchicalItem(Of T)
        ReadOnly Property Parent As T
        Sub SetParent(parent As T)
        ReadOnly Property Children As ICollection(Of T)
    End Interface
End Namespace
