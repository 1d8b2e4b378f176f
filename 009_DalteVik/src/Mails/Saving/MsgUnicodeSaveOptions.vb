' Behaves like MsgSaveOptions, with PreserveOriginalDates still defaulting to True, but converts
' to the Unicode Outlook message format. SaveOptionsFactory returns it for messages whose
' encodings are all UTF-8.
Option Strict On
Option Explicit On
Option Infer Off

Namespace Mails.Saving
    Public Class MsgUnicodeSaveOptions
        Inherits MsgSaveOptions

        Friend Overrides ReadOnly Property MailMessageSaveType As Aspose.Email.MailMessageSaveType
            Get
                Return Aspose.Email.MailMessageSaveType.OutlookMessageFormatUnicode
            End Get
        End Property

    End Class
End Namespace
