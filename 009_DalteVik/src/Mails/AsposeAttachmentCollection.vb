' Appends each System.Net.Mail attachment to the attachment list of an existing Aspose message.
' Each one is converted separately through AsposeAttachment, and no new collection is built.
Option Strict On
Option Explicit On
Option Infer Off

Namespace Mails
    Friend Class AsposeAttachmentCollection

        Friend Shared Sub CreateFromNetMailMessage(ByVal mailItem As Aspose.Email.MailMessage, ByVal items As System.Net.Mail.AttachmentCollection)
            For Each item As System.Net.Mail.Attachment In items
                mailItem.Attachments.Add(AsposeAttachment.CreateFromNetMailMessage(item))
            Next
        End Sub
    End Class
End Namespace
