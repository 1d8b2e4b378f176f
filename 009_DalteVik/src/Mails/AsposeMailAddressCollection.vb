' Converts a System.Net.Mail address collection into a new Aspose collection. Each entry goes
' through AsposeMailAddress in the original order, and an empty input gives an empty collection.
Option Strict On
Option Explicit On
Option Infer Off

Namespace Mails
    Friend Class AsposeMailAddressCollection

        Friend Shared Function CreateFromNetMailMessage(ByVal items As System.Net.Mail.MailAddressCollection) As Aspose.Email.MailAddressCollection
            Dim result As New Aspose.Email.MailAddressCollection()

            For Each item As System.Net.Mail.MailAddress In items
                result.Add(AsposeMailAddress.CreateFromNetMailMessage(item))
            Next

            Return result
        End Function
    End Class
End Namespace
