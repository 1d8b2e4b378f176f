Imports MELVANIA.Documents.Mails
Imports MELVANIA.Documents.Mails.MailAddressExtensions

Public Class MailTests

    Private Class Address
        Implements IMailAddress

        Public Property Address As String Implements IMailAddress.Address
        Public Property DisplayName As String Implements IMailAddress.DisplayName
    End Class

    ''' <summary>Resolves the short form "/name" to name@example.org.</summary>
    Private Class ExampleResolver
        Inherits MailAddressResolver

        Protected Overrides Function Resolve(mailAddress As IMailAddress) As Boolean
            mailAddress.Address = mailAddress.Address.Substring(1) & "@example.org"
            Return True
        End Function
    End Class

    <Fact>
    Public Sub Resolver_ResolvesOnlyShortFormAddresses()
        Dim resolver As New ExampleResolver()
        Dim shortForm As New Address With {.Address = "/jdoe"}
        Dim full As New Address With {.Address = "a@b.org"}

        Assert.True(shortForm.Resolve(resolver))
        Assert.Equal("jdoe@example.org", shortForm.Address)
        Assert.False(full.Resolve(resolver))
        Assert.Equal("a@b.org", full.Address)
        Assert.False(New Address().Resolve(resolver))

        Dim many As IMailAddress() = {New Address With {.Address = "x@y.org"}, New Address With {.Address = "/boss"}}
        Assert.True(many.Resolve(resolver))
        Assert.Equal("boss@example.org", many(1).Address)
    End Sub
End Class
