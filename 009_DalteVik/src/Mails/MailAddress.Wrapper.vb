Imports MELVANIA.Documents.Mails

Namespace Mails

    Partial Public Class MailAddress
        Implements IEquatable(Of MailAddress)

        ''' <summary>The toolkit address this wrapper reads and writes.</summary>
        Friend Property AsposeMailAddress As Aspose.Email.MailAddress

        Private Function IEquatable_Equals(other As MailAddress) As Boolean Implements IEquatable(Of MailAddress).Equals
            Return Equals(other)
        End Function

    End Class

    Partial Public Class MailAddressCollection

        ''' <summary>The toolkit list of the message that this collection mirrors.</summary>
        Private ReadOnly AddressCollection As Aspose.Email.MailAddressCollection = New Aspose.Email.MailAddressCollection()

        Private ListImplementationHandler As MELVANIA.Collections.ListImplementationHandler(Of MailAddressCollection, MailAddress, IMailAddress)

        ''' <summary>Wraps the addresses of a message; additions and removals go to that list.</summary>
        Friend Sub New(addresses As Aspose.Email.MailAddressCollection)
            AddressCollection = addresses
            Initialize()
            For Each address In addresses
                Items.Add(New MailAddress(address))
            Next
        End Sub

    End Class

End Namespace
