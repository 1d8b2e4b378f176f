Option Strict On
Option Explicit On

Namespace Collections.Generic

    ''' <summary>
    ''' Provides a generic collection for <see cref="Reference(Of TTarget)">References</see>
    ''' </summary>
    ''' <typeparam name="TItem">The type of <see cref="Reference(Of TTarget)">references</see> contained</typeparam>
    ''' <typeparam name="TTarget">The type of target contained by the <see cref="Reference(Of TTarget)">references</see></typeparam>
    Public Class ReferenceList(Of TItem As Common.Generic.Reference(Of TTarget), TTarget)
        Inherits List(Of TItem)
        Implements Interfaces.IReferenceTargetProvider(Of TTarget)

        ''' <summary>
        ''' Initializes a new instance of the <see cref="Generic.ReferenceList(Of TItem, TTarget)"/> object.
        ''' </summary>
        ''' <param name="owner">The owner of this list.</param>
        Public Sub New(owner As Interfaces.IReferenceTargetProvider(Of TTarget))
            ' GetTargetList delegates to this owner. Nothing is allowed.
            _owner = owner
        End Sub

        Private _owner As Interfaces.IReferenceTargetProvider(Of TTarget)

        Protected Overrides Sub AddCore(item As TItem)
            MyBase.AddCore(item)
            ' Owner is set after the base add, so the item is already in the list when it sees its
            ' owner.
            item.Owner = Me
        End Sub

        ''' <summary>
        ''' Removes all elements from the <see cref="ReferenceList(Of TItem, TTarget)"/>
        ''' </summary>
        Public Overrides Sub Clear()
            ' Every item loses its owner before the base clear empties the list.
            For Each o As TItem In Me
                o.Owner = Nothing
            Next
            MyBase.Clear()
        End Sub

        Protected Overrides Sub InsertCore(index As Integer, item As TItem)
            MyBase.InsertCore(index, item)
            item.Owner = Me
        End Sub

        Protected Overrides Sub RemoveAtCore(index As Integer)
            ' Owner is cleared before removal, while the index still refers to this item.
            Me(index).Owner = Nothing
            MyBase.RemoveAtCore(index)
        End Sub

        ''' <summary>
        ''' Without an owner, each call returns a new empty list rather than Nothing.
        ''' </summary>
        Public Function GetTargetList() As System.Collections.Generic.List(Of TTarget) Implements Interfaces.IReferenceTargetProvider(Of TTarget).GetTargetList
            If _owner Is Nothing Then
                Return New System.Collections.Generic.List(Of TTarget)
            Else
                Return _owner.GetTargetList
            End If
        End Function
    End Class
End Namespace
