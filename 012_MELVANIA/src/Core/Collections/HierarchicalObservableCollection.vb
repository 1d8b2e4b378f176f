' An observable child list that stamps its owner onto every item inserted into it. The owner is
' fixed at construction and exposed as Parent. Add, Insert and AddRange all reach the InsertItem
' override, which calls SetParent with the owner before the base class stores the item and raises
' CollectionChanged.
Imports System.Collections.ObjectModel
Imports System.Collections.Generic
Namespace Core.Collections

    Public Class HierarchicalObservableCollection(Of T As IHierarchicalItem(Of T))
        Inherits ObservableCollection(Of T)
        Implements MELVANIA.Collections.IObservableList(Of T)

        Private _Parent As T

        Public Sub New(parent As T)
            _Parent = parent
        End Sub

        Public Sub New(list As IList(Of T), parent As T)
            MyBase.New(list)
            _Parent = parent
        End Sub

        Public Sub New(collection As IEnumerable(Of T), parent As T)
            MyBase.New(collection)
            _Parent = parent
        End Sub

        Public ReadOnly Property Parent As T
            Get
                Return _Parent
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            ' The parent is assigned before the base insert, so CollectionChanged handlers already
            ' see the item attached.
            item.SetParent(Me.Parent)
            MyBase.InsertItem(index, item)
        End Sub

        Public Sub AddRange(items As IEnumerable(Of T)) Implements MELVANIA.Collections.IObservableList(Of T).AddRange
            If items IsNot Nothing Then
                For Each item As T In items
                    ' Each item is added on its own, so a batch raises one CollectionChanged per
                    ' item rather than a single notification.
                    MyBase.Add(item)
                Next
            End If
        End Sub

    End Class

End Namespace
