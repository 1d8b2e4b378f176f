Namespace Mails

  ''' <summary>
  ''' Mail address with a display name, where both values can be set.
  ''' </summary>
  Public Interface IMailAddress

    Property Address As String
    Property DisplayName As String

  End Interface

End Namespace
