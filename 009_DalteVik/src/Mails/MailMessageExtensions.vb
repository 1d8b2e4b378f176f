Option Strict On
Option Explicit On
Option Infer Off

Imports System.IO
Imports System.Runtime.CompilerServices
Imports Aspose.Words.Saving

Namespace Mails
    Public Module MailMessageExtensions

        ''' <summary>
        ''' Sets the HtmlBody of the mailMessage to Html of the RTF formatted string
        ''' </summary>
        ''' <param name="mailMessage">Mail message to change body of</param>
        ''' <param name="rtfContent">RTF formatted string of mail body</param>
        <Extension>
        Public Sub SetHtmlBodyByRtfContent(ByVal mailMessage As MailMessage, ByVal rtfContent As String)
            ' A null message is ignored and no error is raised.
            If mailMessage Is Nothing Then Exit Sub
            Using stream As MemoryStream = New MemoryStream()
                Using writer As StreamWriter = New StreamWriter(stream)
                    writer.Write(rtfContent)
                    ' Flush moves the buffered text into the memory stream before Aspose.Words
                    ' reads from it.
                    writer.Flush()
                    stream.Position = 0
                    Dim doc As Aspose.Words.Document = New Aspose.Words.Document(stream)
                    ' Images are embedded as base64 data, so the HTML body refers to no external
                    ' image files.
                    mailMessage.HtmlBody = doc.ToString(New HtmlSaveOptions() With {.ExportImagesAsBase64 = True})
                End Using
            End Using
        End Sub

    End Module
End Namespace
