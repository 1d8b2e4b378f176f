' Orders comments by due date, then finisher, then sender, then recipient, and stops at the first
' difference. Nulls sort before non-null comments, and SortDirection can flip the sign of each
' field result.
Imports System.ComponentModel

Namespace P6.DOVE.Comments
Public Class CommentComparer
    Implements IComparer(Of Comment)

    Public Property SortDirection As ListSortDirection


    Public Function Compare(x As Comment, y As Comment) As Integer Implements IComparer(Of Comment).Compare
        If x Is y Then
            Return 0
        ElseIf y Is Nothing Then
            Return 1
        ElseIf x Is Nothing Then
            Return -1
        Else
            Dim compareResult = x.DueDate.CompareTo(y.DueDate)

            If compareResult <> 0 Then
                Return ProcessSortDirection(compareResult)
            End If

            compareResult = Compare(x.Finisher, y.Finisher)

            If compareResult <> 0 Then
                Return ProcessSortDirection(compareResult)
            End If

            compareResult = Compare(x.Sender, y.Sender)

            If compareResult <> 0 Then
                Return ProcessSortDirection(compareResult)
            End If

            compareResult = Compare(x.Recipient, y.Recipient)

            If compareResult <> 0 Then
                Return ProcessSortDirection(compareResult)
            End If

            Return 0
        End If
    End Function

    Private Function ProcessSortDirection(compareResult As Integer) As Integer
        ' Nothing here means the enum default, Ascending. Ascending keeps the sign and Descending
        ' negates it; for example, a due-date result of 1 becomes -1.
        If compareResult = 0 AndAlso Me.SortDirection = Nothing Then
            Return compareResult
        Else
            Dim sortDirectionFactor = 1

            If Not Me.SortDirection = Nothing Then
                sortDirectionFactor = -1
            End If

            Return compareResult * sortDirectionFactor
        End If
    End Function

    Private Function Compare(Of T As {IComparable(Of T)})(x As T, y As T) As Integer
        ' When only y is set, y's comparison against Nothing is negated.
        ' Finisher.CompareTo(Nothing) returns 1, so a missing finisher sorts before a present one.
        If x IsNot Nothing Then
            Return x.CompareTo(y)
        ElseIf y IsNot Nothing Then
            Return y.CompareTo(x) * -1
        Else
            Return 0
        End If
    End Function

End Class
End Namespace
