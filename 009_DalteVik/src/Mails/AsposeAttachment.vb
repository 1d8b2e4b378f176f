Option Strict On
Option Explicit On
Option Infer Off

Namespace Mails
    Friend Class AsposeAttachment

        ''' <summary>
        ''' Converts a System.Net.Mail attachment to an Aspose.Email attachment from its content
        ''' stream, name and media type; a Nothing argument fails at member access.
        ''' </summary>
        Public Shared Function CreateFromNetMailMessage(ByVal attachment As System.Net.Mail.Attachment) As Aspose.Email.Attachment
            ' A missing ContentType gives a Nothing media type.
            Return New Aspose.Email.Attachment(attachment.ContentStream, attachment.Name, attachment.ContentType?.MediaType)
        End Function

    End Class
End Namespace
