' Wraps one Aspose OutlineItemCollection as a bookmark node with a parent link and a child
' collection built from the same Aspose item. The getters read the Aspose item through
' null-conditional access and fall back to defaults when it is Nothing. Add and both Delete
' overloads call it directly and throw NullReferenceException when it is Nothing.
Imports Aspose.Pdf
Imports MELVANIA.Core

Namespace Pdf.Outlines

    Public Class Outline
        Implements Collections.IHierarchicalItem(Of Outline)

        Private _NestedOutlineItem As OutlineItemCollection
        Private _Parent As Outline
        Private _Children As OutlineCollection

        Friend Sub New(outlines As OutlineItemCollection, parent As Outline)
            _Parent = parent
            _NestedOutlineItem = outlines
            ' Parent and wrapped item are assigned first, so both are already set when the child
            ' collection receives Me.
            _Children = New OutlineCollection(outlines, Me)
        End Sub

        Friend ReadOnly Property NestedOutlineItem As OutlineItemCollection
            Get
                Return _NestedOutlineItem
            End Get
        End Property


        Public Property IsExpanded As Boolean
            Get
                Return Invoker.Invoke(Function() NestedOutlineItem?.Open).GetValueOrDefault()
            End Get
            Set(value As Boolean)
                Invoker.InvokeIfNotNothing(NestedOutlineItem, Sub(x) x.Open = value)
            End Set
        End Property


        Public Property Title As String
            Get
                Return If(Invoker.Invoke(Function() NestedOutlineItem?.Title), String.Empty)
            End Get
            Set(value As String)
                Invoker.InvokeIfNotNothing(NestedOutlineItem, Sub(x) x.Title = value)
            End Set
        End Property


        Public Property Color
            Get
                ' Color has no declared type, so it is exposed as Object; with no Aspose item the
                ' getter falls back to System.Drawing.Color.Black.
                Return Invoker.Invoke(Function() NestedOutlineItem?.Color).GetValueOrDefault(System.Drawing.Color.Black)
            End Get
            Set(value)
                Invoker.InvokeIfNotNothing(NestedOutlineItem, Sub(x) x.Color = value)
            End Set
        End Property


        Public ReadOnly Property Level As Integer
            Get
                ' Makes Aspose's level zero-based: Aspose level 1 gives 0, and a missing item
                ' gives the default 1 minus 1, also 0.
                Return Invoker.Invoke(Function() NestedOutlineItem?.Level).GetValueOrDefault(1) - 1
            End Get
        End Property


        Public Sub Add(item As Outline)
            ' Adds the other node's Aspose item into this node's Aspose collection; the item's own
            ' Parent is not changed here.
            NestedOutlineItem.Add(item.NestedOutlineItem)
        End Sub


        Public Sub Delete()
            NestedOutlineItem.Delete()
        End Sub

        Public Sub Delete(title As String)
            NestedOutlineItem.Delete(title)
        End Sub

        Public ReadOnly Property Parent As Outline Implements Collections.IHierarchicalItem(Of Outline).Parent
            Get
                Return _Parent
            End Get
        End Property


        Friend Sub SetParent(parent As Outline)
            _Parent = parent
        End Sub
        ''' <summary>
        ''' The interface's SetParent routes to the Friend method, so hierarchy code can re-link a
        ''' node through the interface alone.
        ''' </summary>
        Private Sub IHierarchicalItem_SetParent(parent As Outline) Implements Collections.IHierarchicalItem(Of Outline).SetParent
            SetParent(parent)
        End Sub


        Public ReadOnly Property Children As OutlineCollection
            Get
                Return _Children
            End Get
        End Property

        Private ReadOnly Property IHierarchicalItem_Children As ICollection(Of Outline) Implements Collections.IHierarchicalItem(Of Outline).Children
            Get
                Return Children
            End Get
        End Property
    End Class

End Namespace
