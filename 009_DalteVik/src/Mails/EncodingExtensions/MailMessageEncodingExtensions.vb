' Reports whether a message's subject, body and preferred text encodings are all UTF-8.
' SaveOptionsFactory uses the result to choose Unicode MSG output.
Option Strict On
Option Explicit On
Option Infer Off

Imports Aspose.Email

Namespace Mails.EncodingExtensions

    Public Module MailMessageEncodingExtensions

        <System.Runtime.CompilerServices.Extension>
        Public Function IsUnicodeMessage(mailMessage As MailMessage) As Boolean
            ' The check compares references with the shared Encoding.UTF8 instance, so a
            ' separately constructed UTF-8 encoding object makes the result False.
            If mailMessage.SubjectEncoding Is System.Text.Encoding.UTF8 AndAlso
                    mailMessage.BodyEncoding Is System.Text.Encoding.UTF8 AndAlso
                    mailMessage.PreferredTextEncoding Is System.Text.Encoding.UTF8 Then
                Return True
            Else
                Return False
            End If
        End Function

    End Module

End Namespace
