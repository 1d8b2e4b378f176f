' Keeps the obsolete MailMessageProperties name usable by inheriting MailMessageMetadata and
' passing its constructor argument straight through.
Namespace Mails
    <System.Obsolete("2022-08-31 jdo: Use MailMessageMetadata instead!")>
    Public Class MailMessageProperties : Inherits MailMessageMetadata

#Region "Constructors / Destructors"
        Friend Sub New(mailMessage As MailMessage)
            MyBase.New(mailMessage)
        End Sub
#End Region

    End Class
End Namespace
