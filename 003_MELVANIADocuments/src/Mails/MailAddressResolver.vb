' Resolvers receive any IMailAddress through the interface, cast it to TMailAddress and call
' Resolve only when IsResolveRequired returns True; otherwise they report False.
Namespace Mails
Public MustInherit Class MailAddressResolver(Of TMailAddress As IMailAddress)
    Implements IMailAddressResolver

    Protected MustOverride Function Resolve(mailAddress As TMailAddress) As Boolean
    Private Function IMailAddressResolver_Resolve(mailAddress As IMailAddress) As Boolean Implements IMailAddressResolver.Resolve

        If Me.IsResolveRequired(DirectCast(mailAddress, TMailAddress)) Then Return Me.Resolve(DirectCast(mailAddress, TMailAddress))

        Return Nothing

    End Function

    Protected Overridable Function IsResolveRequired(mailAddress As TMailAddress) As Boolean

        ' Only non-empty addresses beginning with a slash, such as "/sales", need resolving.
        Return Not String.IsNullOrEmpty(mailAddress?.Address) AndAlso mailAddress.Address.StartsWith("/")

    End Function

End Class
End Namespace
