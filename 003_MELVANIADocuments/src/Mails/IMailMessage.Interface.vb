Imports System.Collections.Generic

Namespace Mails

  ''' <summary>
  ''' Address headers of a mail: a settable sender and four recipient lists.
  ''' </summary>
  Public Interface IMailMessage

    Property [From] As IMailAddress
    ''' <summary>
    ''' The list properties are read-only, so callers edit the returned lists in place rather than
    ''' replacing them.
    ''' </summary>
    ReadOnly Property [To] As IList(Of IMailAddress)
    ReadOnly Property CC As IList(Of IMailAddress)
    ReadOnly Property BCC As IList(Of IMailAddress)
    ReadOnly Property ReplyTo As IList(Of IMailAddress)

  End Interface

End Namespace
