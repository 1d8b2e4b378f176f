' Builds a minimal mail message from plain strings: one sender, one To recipient, a subject and a
' plain-text body. An overload also sets the draft flag.
Option Strict On
Option Explicit On
Option Infer Off

Imports Aspose.Email

Namespace Mails
    Public NotInheritable Class MailMessageFactory

        ''' <summary>
        ''' Calls the full overload with isDraft set to False.
        ''' </summary>
        Public Shared Function Create(ByVal from As String, ByVal [to] As String, ByVal subject As String, ByVal content As String) As MailMessage
            Return MailMessageFactory.Create(from, [to], subject, content, False)
        End Function

        ''' <summary>
        ''' Both address strings go through the MailAddress constructor, so its parsing rules apply
        ''' to from and to alike.
        ''' </summary>
        Public Shared Function Create(ByVal from As String, ByVal [to] As String, ByVal subject As String, ByVal content As String, ByVal isDraft As Boolean) As MailMessage
            Dim mailMessage As New MailMessage() With {
                .From = New MailAddress(from),
                .Subject = subject,
                .TextBody = content,
                .IsDraft = isDraft
            }
            mailMessage.[To].Add(New MailAddress([to]))
            Return mailMessage
        End Function

    End Class
End Namespace
