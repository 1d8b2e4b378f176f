' MSG save options. ConvertSaveOptions builds Aspose MsgSaveOptions from the overridable
' MailMessageSaveType, which is the non-Unicode Outlook format here, and from
' PreserveOriginalDates, which starts as True.
Option Strict On
Option Explicit On
Option Infer Off

Namespace Mails.Saving
    Public Class MsgSaveOptions
        Inherits SaveOptions

        Public Sub New()
            Me.PreserveOriginalDates = True
        End Sub

        ''' <summary>
        ''' MsgUnicodeSaveOptions overrides this property to switch to the Unicode variant while
        ''' reusing the same conversion.
        ''' </summary>
        Friend Overridable ReadOnly Property MailMessageSaveType As Aspose.Email.MailMessageSaveType
            Get
                Return Aspose.Email.MailMessageSaveType.OutlookMessageFormat
            End Get
        End Property

        Public Property PreserveOriginalDates As Boolean

        Protected Overrides Function ConvertSaveOptions() As Object
            Return New Aspose.Email.MsgSaveOptions(Me.MailMessageSaveType) With {.PreserveOriginalDates = Me.PreserveOriginalDates}
        End Function

    End Class
End Namespace
