Namespace Mails

  Public Interface IMailAddressResolver

    ''' <summary>
    ''' Takes a single address and answers with a Boolean result.
    ''' </summary>
    Function Resolve(mailAddress As IMailAddress) As Boolean

  End Interface

End Namespace
