Imports System.Runtime.CompilerServices

Namespace Mails.MailAddressExtensions
''' <summary>
''' Extensions that run an IMailAddressResolver over a single address, a sequence of addresses, or
''' all address fields of a message.
''' </summary>
Public Module MailAddressExtensions

    ''' <summary>
    ''' Resolves the mail addresses of the specified <paramref name="mailMessage"/> using the
    ''' specified <paramref name="mailAddressResolver"/>.
    ''' </summary>
    ''' <param name="mailMessage">The mail message.</param>
    ''' <param name="mailAddressResolver">The mail address resolver.</param>
    ''' <returns>
    ''' <c>true</c>, if the <see cref="IMailMessage.mailAddresses"/> were resolved, otherwise <c>false</c>.
    ''' </returns>
    <Extension()>
    Public Function Resolve(mailMessage As IMailMessage, mailAddressResolver As IMailAddressResolver) As Boolean

        ' VB "Or" does not short-circuit, so every field is resolved even after an earlier one
        ' returns True. With OrElse, later fields would be skipped.
        Return Resolve(mailMessage.From, mailAddressResolver) Or
               Resolve(mailMessage.To, mailAddressResolver) Or
               Resolve(mailMessage.CC, mailAddressResolver) Or
               Resolve(mailMessage.BCC, mailAddressResolver) Or
               Resolve(mailMessage.ReplyTo, mailAddressResolver)

    End Function

    ''' <summary>
    ''' Resolves the specified <paramref name="mailAddress"/> using the
    ''' specified <paramref name="mailAddressResolver"/>.
    ''' </summary>
    ''' <param name="mailAddress">The mail address.</param>
    ''' <param name="mailAddressResolver">The mail address resolver.</param>
    ''' <returns>
    ''' <c>true</c>, if the <paramref name="mailAddress"/> was resolved, otherwise <c>false</c>.
    ''' </returns>
    <Extension()>
    Public Function Resolve(mailAddress As IMailAddress, mailAddressResolver As IMailAddressResolver) As Boolean

        Return mailAddressResolver.Resolve(mailAddress)

    End Function

    ''' <summary>
    ''' Resolves the mail addresses of the specified <paramref name="mailAddresses"/> using the
    ''' specified <paramref name="mailAddressResolver"/>.
    ''' </summary>
    ''' <param name="mailAddresses">An enumeration of <see cref="IMailAddress"/> objects.</param>
    ''' <param name="mailAddressResolver">The mail address resolver.</param>
    ''' <returns>
    ''' <c>true</c>, if the <see cref="IMailMessage.mailAddresses"/> were resolved, otherwise <c>false</c>.
    ''' </returns>
    <Extension()>
    Public Function Resolve(mailAddresses As IEnumerable(Of IMailAddress), mailAddressResolver As IMailAddressResolver) As Boolean

        ' Starts False, so an empty sequence returns False.
        Dim mailAddressesResolved As Boolean

        ' Every address is resolved, not just the first. The result is True if at least one was
        ' resolved.
        For Each mailAddress In mailAddresses

            If mailAddress.Resolve(mailAddressResolver) Then

                If Not mailAddressesResolved Then mailAddressesResolved = True

            End If

        Next

        Return mailAddressesResolved

    End Function

End Module
End Namespace
