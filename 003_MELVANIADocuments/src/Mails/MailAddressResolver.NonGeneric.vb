' Fixes TMailAddress to IMailAddress, so subclasses resolve any address without narrowing.
Namespace Mails
Public MustInherit Class MailAddressResolver
    Inherits MailAddressResolver(Of IMailAddress)

End Class
End Namespace
