' Saves a message back in the format it was loaded from. The constructor picks options once from
' mail.LoadFormat (MSG to MSG, MHT to MHTML, anything else to EML), and conversion delegates to
' them.
Option Strict On
Option Explicit On
Option Infer Off

Imports DalteVik.Saving

Namespace Mails.Saving
    Public Class OriginalSaveOptions
        Inherits SaveOptions

        ''' <exclude />
        Friend SaveOptions As MELVANIA.Documents.Saving.ISaveOptions

        Friend Sub New(ByVal mail As MailMessage)
            Me.SaveOptions = SaveOptionsFactory.CreateByLoadFormat(mail.LoadFormat)
        End Sub

        Protected Overrides Function ConvertSaveOptions() As Object
            Return Me.SaveOptions.ConvertSaveOptions()
        End Function

    End Class
End Namespace
