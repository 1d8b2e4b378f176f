' Serializable holder for one filled-out report: its title, date, user, a comment with its author,
' and a list of question-and-answer items.
Imports ObroFen
Namespace Contracts
<Serializable()>
Public Class InventorReportDataProvider
    Public Property Title As String
    Public Property FilledOutDate As DateTime
    Public Property User As String
    Public Property Comment As String
    Public Property CommentUser As String

    Public Property Dialog As List(Of DialogItem)

    Public Class DialogItem
        Public Property Question As String
        Public Property Answer As Object
    End Class

End Class
End Namespace
