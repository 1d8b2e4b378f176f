' Two sorted observable collections over SortableObservableCollectionBase that differ only in
' where the ordering comes from. The first takes an IComparer(Of T) at construction and uses it
' for BinarySearch and for both boundary checks. The second relies on T implementing
' IComparable(Of T) and overrides only the boundary checks. Each override answers one question for
' the base class: what List.BinarySearch returns for an item, whether it sorts at or before the
' first element, or whether it sorts at or after the last.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel

Namespace Core.Collections
    Public Class SortableObservableCollection(Of T, TComparer As Generic.IComparer(Of T))
        Inherits MELVANIA.Collections.SortableObservableCollectionBase(Of T)

        Private _Comparer As Generic.IComparer(Of T)

        Public Sub New(comparer As Generic.IComparer(Of T))
            MyBase.New()
            _Comparer = comparer
        End Sub

        Public Sub New(collection As IEnumerable(Of T), comparer As Generic.IComparer(Of T))
            MyBase.New(collection)
            _Comparer = comparer
        End Sub

        Public Sub New(list As List(Of T), comparer As Generic.IComparer(Of T))
            MyBase.New(list)
            _Comparer = comparer
        End Sub

        Public ReadOnly Property Comparer As Generic.IComparer(Of T)
            Get
                Return _Comparer
            End Get
        End Property

#Region "Overrides"

        Protected Overrides Function BinarySearch(item As T) As Integer
            ' List.BinarySearch returns the index of a match. When the item is absent, it returns
            ' the bitwise complement of the index where the item would go.
            Return Me.ListItems.BinarySearch(item, Me.Comparer)
        End Function

        Protected Overrides Function CompareToFirst(item As T) As Boolean
            ' Equality counts at either end. With an ascending integer comparer over 2, 5, 9,
            ' items 1 and 2 give True here, and 9 and 10 give True in CompareToLast. Item 5 gives
            ' False in both.
            Return Me.Comparer.Compare(item, Me.First) <= 0
        End Function

        Protected Overrides Function CompareToLast(Item As T) As Boolean
            Return Me.Comparer.Compare(Item, Me.Last) >= 0
        End Function

#End Region

    End Class

    Public Class SortableObservableCollection(Of T As IComparable(Of T))
        Inherits MELVANIA.Collections.SortableObservableCollectionBase(Of T)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(collection As IEnumerable(Of T))
            MyBase.New(collection)
        End Sub

        Public Sub New(list As List(Of T))
            MyBase.New(list)
        End Sub

#Region "Overrides"

        Protected Overrides Function CompareToFirst(item As T) As Boolean
            ' The boundary rule is the same as in the comparer-based class, but it uses the item's
            ' own CompareTo.
            Return item.CompareTo(Me.First) <= 0
        End Function

        Protected Overrides Function CompareToLast(Item As T) As Boolean
            Return Item.CompareTo(Me.Last) >= 0
        End Function

#End Region

    End Class

End Namespace
