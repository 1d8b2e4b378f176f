' Serializable holder for an email subject and body, each with a DE-suffixed variant.
Namespace Florence.Models
    <Serializable>
    Public Class EmailTemplate
        Public Property Subject As String
        Public Property SubjectDE As String
        Public Property Content As String
        Public Property ContentDE As String
    End Class
End Namespace
