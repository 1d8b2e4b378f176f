' Records the row order of its owner table so that RejectChanges can put rows back in that order.
' Store runs after AcceptChanges and EndInit, and Restore runs after the rows reject their
' changes.
Option Explicit On

Imports System.Data
Imports ObroFen.Common.Generic

Namespace Data
Partial Public Class ModelTable
    Private Class RejectChangesInfo
        Private _originalRowSequence As New List(Of WeakReference(Of ModelRow))
        Private _owner As ModelTable

        Public Sub New(owner As ModelTable)
            _owner = owner
        End Sub

        Public Sub Restore()
            Dim index As Integer = 0

            ' Entries that come back as Nothing are skipped without advancing index, so the
            ' remaining rows fill the first positions.
            For Each row As ModelRow In _originalRowSequence
                If row IsNot Nothing Then
                    _owner._rows.Item(index) = row
                    index += 1
                End If
            Next
        End Sub

        Public Sub Store()
            _originalRowSequence.Clear()

            For Each row As ModelRow In _owner._rows
                ' Rows in Added state are not recorded.
                If row.State <> DataRowState.Added Then
                    _originalRowSequence.Add(row)
                End If
            Next
        End Sub
    End Class

End Class
End Namespace
