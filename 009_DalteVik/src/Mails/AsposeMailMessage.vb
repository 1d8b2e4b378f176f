' Converts a System.Net.Mail message into a new Aspose message by copying the subject, sender,
' recipients, body, attachments, headers and delivery notification options. Addresses and
' attachments are handed to the Aspose* helper classes.
Option Strict On
Option Explicit On
Option Infer Off

Namespace Mails
    Friend Class AsposeMailMessage

        ''' <summary>
        ''' The HTML flag is copied first because it decides which target property gets the single
        ''' Body string: HtmlBody for HTML, Body otherwise.
        ''' </summary>
        Private Shared Sub SetBody(ByVal mailItem As Aspose.Email.MailMessage, ByVal inputMailItem As System.Net.Mail.MailMessage)
            mailItem.IsBodyHtml = inputMailItem.IsBodyHtml
            If mailItem.IsBodyHtml Then
                mailItem.HtmlBody = inputMailItem.Body
            Else
                mailItem.Body = inputMailItem.Body
            End If
        End Sub

        Friend Shared Function CreateFromNetMailMessage(ByVal mailItem As System.Net.Mail.MailMessage) As Aspose.Email.MailMessage
            Dim result As New Aspose.Email.MailMessage()

            result.Subject = mailItem.Subject
            ' A System.Net.Mail message can have From set to Nothing, so the sender is copied only
            ' when it is present.
            If mailItem.From IsNot Nothing Then
                result.From = AsposeMailAddress.CreateFromNetMailMessage(mailItem.From)
            End If
            result.[To] = AsposeMailAddressCollection.CreateFromNetMailMessage(mailItem.[To])
            result.CC = AsposeMailAddressCollection.CreateFromNetMailMessage(mailItem.CC)
            result.Bcc = AsposeMailAddressCollection.CreateFromNetMailMessage(mailItem.Bcc)

            SetBody(result, mailItem)

            AsposeAttachmentCollection.CreateFromNetMailMessage(result, mailItem.Attachments)

            ' Enumerating the header collection gives each distinct key once, and the indexer
            ' returns all of that key's values joined by commas, so a header given twice arrives
            ' as one entry such as "a,b".
            For Each key As String In mailItem.Headers
                result.Headers.Add(key, mailItem.Headers(key))
            Next

            result.DeliveryNotificationOptions = mailItem.DeliveryNotificationOptions

            Return result
        End Function

    End Class
End Namespace
