' Provides static helpers that assemble Comment objects from plain strings and nullable dates,
' wrapping each input in its value type. The private constructor keeps the class from being
' instantiated.
Namespace P6.DOVE.Comments
Public NotInheritable Class CommentFactory
    Private Sub New()
        ' prevent instanciating
    End Sub

    Public Shared Function Create(sender As String, recipient As String, dueDate As Nullable(Of Date), text As String, finishedBy As String, finishedOn As Nullable(Of Date)) As Comment
        ' A missing finishedOn gives an empty FinishedOnValue rather than a default date;
        ' finishedBy is wrapped as given, even when Nothing.
        Dim finisher As New Finisher With {.FinishedBy = New FinishedByValue(finishedBy), .FinishedOn = If(finishedOn.HasValue, New FinishedOnValue(finishedOn.Value), New FinishedOnValue)}
        Dim comment = Create(sender, recipient, dueDate, text)
        comment.Finisher = finisher
        Return comment
    End Function

    Public Shared Function Create(sender As String, recipient As String, dueDate As Nullable(Of Date), text As String) As Comment
        ' The text goes through CommentValue's narrowing CType, which builds a CommentValue from
        ' the string. A missing dueDate gives an empty DueDateValue.
        Return New Comment With {.Sender = New SenderValue(sender), .Recipient = New RecipientValue(recipient), .DueDate = If(dueDate.HasValue, New DueDateValue(dueDate.Value), New DueDateValue), .Text = CType(text, CommentValue)}
    End Function

    <Obsolete("05.07.2021 jdo: Use default constructor of Comment instead!")>
    Public Shared Function Create() As Comment
        ' Unlike the default constructor, this fills sender and recipient with empty strings and
        ' the due date with Date.MinValue.
        Return New Comment With {.Sender = New SenderValue(String.Empty), .Recipient = New RecipientValue(String.Empty), .DueDate = New DueDateValue(Date.MinValue)}
    End Function

    <Obsolete("05.07.2021 jdo: Use CreateBySender instead!")>
    Public Shared Function Create(sender As String) As Comment
        Return New Comment With {.Sender = New SenderValue(sender)}
    End Function

    Public Shared Function CreateBySender(sender As String) As Comment
        Return New Comment With {.Sender = New SenderValue(sender)}
    End Function

End Class
End Namespace
