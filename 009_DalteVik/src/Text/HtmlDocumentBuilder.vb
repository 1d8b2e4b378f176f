Namespace Text
    ''' <summary>
    ''' Builds a small HTML page from plain text: the text is encoded and its line breaks kept.
    ''' </summary>
    Friend Class HtmlDocumentBuilder

        Private ReadOnly _body As New Global.System.Text.StringBuilder()

        Friend Sub AppendText(text As String)
            If String.IsNullOrEmpty(text) Then Return
            Dim lines = text.Replace(vbCrLf, vbLf).Split(ChrW(10))
            _body.Append(String.Join("<br />" & vbCrLf, lines.Select(Function(x) Global.System.Net.WebUtility.HtmlEncode(x))))
        End Sub

        Friend Function GetHtml() As String
            Return "<!DOCTYPE html>" & vbCrLf &
                   "<html><head><meta charset=""utf-8"" /></head><body>" & vbCrLf &
                   _body.ToString() & vbCrLf &
                   "</body></html>"
        End Function

    End Class

    ''' <summary>Writers that leave the stream they write to open for the caller.</summary>
    Friend NotInheritable Class StreamWriterFactory

        Private Sub New()
        End Sub

        Friend Shared Function CreateUnboundStreamWriter(stream As Global.System.IO.Stream) As Global.System.IO.StreamWriter
            Return New Global.System.IO.StreamWriter(stream, New Global.System.Text.UTF8Encoding(False), 1024, True)
        End Function

    End Class
End Namespace
