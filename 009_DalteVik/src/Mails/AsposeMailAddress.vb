' Builds an Aspose address from a System.Net.Mail address by copying only its address string and
' display name. AsposeMailAddressCollection calls it once per entry.
Option Strict On
Option Explicit On
Option Infer Off

Namespace Mails
    Friend Class AsposeMailAddress

        Friend Shared Function CreateFromNetMailMessage(ByVal mailAddress As System.Net.Mail.MailAddress) As Aspose.Email.MailAddress
            Return New Aspose.Email.MailAddress(mailAddress.Address, mailAddress.DisplayName, False)
        End Function
    End Class
End Namespace
