Namespace Collections.Generic

    ''' <summary>
    ''' A list that holds each item once: adding an item already there does nothing.
    ''' </summary>
    Public Class UniqueList(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            If Not Contains(item) Then MyBase.InsertItem(index, item)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            Dim existing = IndexOf(item)
            If existing = -1 OrElse existing = index Then MyBase.SetItem(index, item)
        End Sub

    End Class

End Namespace
