Namespace P6.DOVE.Comments
Public Class CommentCollection
    Inherits Core.Collections.SortableObservableCollection(Of Comment)
    Implements ISubItem

    Private _referenceId As String = String.Empty
    Property ReferenceId As String Implements ISubItem.ReferenceId
        Get
            Return _referenceId
        End Get
        Set(value As String)
            ' only process value change
            If Not String.Equals(_referenceId, value, StringComparison.Ordinal) Then
                ' Assigning the same id again, compared ordinally, skips the loop over all items.
                _referenceId = value

                For Each comment In Items
                    SubItem.SetReferenceId(comment, value)
                Next
            End If
        End Set
    End Property

    Protected Overrides Sub InsertItem(index As Integer, item As Comment)
        MyBase.InsertItem(index, item)
        ' Each inserted comment takes its position as Index and the collection's ReferenceId.
        Data.Index.SetIndex(item, index)

        For i = index + 1 To Me.Count - 1
            Data.Index.SetIndex(Me(i), i)
        Next

        ' automatically update reference id
        SubItem.SetReferenceId(item, ReferenceId)
    End Sub

    Protected Overrides Sub MoveItem(oldIndex As Integer, newIndex As Integer)
        MyBase.MoveItem(oldIndex, newIndex)

        ' BlockReentrancy makes CollectionChanged handlers that try to modify the collection
        ' during the reindexing throw.
        Using BlockReentrancy()
            ' Reindexes every item from the lower of the two positions, because their positions may have shifted.
            For index = System.Math.Min(oldIndex, newIndex) To Me.Count - 1
                Data.Index.SetIndex(Me(index), index)
            Next
        End Using
    End Sub

    Protected Overrides Sub SetItem(index As Integer, item As Comment)
        MyBase.SetItem(index, item)
        Data.Index.SetIndex(item, index)

        ' automatically update reference id
        SubItem.SetReferenceId(item, ReferenceId)
    End Sub

    Public Sub RemoveEmpty()
        ' The loop runs backwards so RemoveAt does not shift items that have not been visited yet.
        For i As Integer = Me.Count - 1 To 0 Step -1
            Dim item = Me(i)

            ' A comment with no text or empty text is removed. Whitespace-only text is kept.
            If Not item.Text.HasValue OrElse String.IsNullOrEmpty(item.Text.Value) Then
                Me.RemoveAt(i)
            End If
        Next
    End Sub

End Class

End Namespace
