' Finds the character encoding declared in an HTML string's meta tags. The page is parsed with
' HtmlAgilityPack and queried with XPath for a meta charset attribute or an http-equiv
' content-type value. A regular expression then pulls out the charset name, which is turned into
' an Encoding. Every failure is logged as a warning and gives Nothing, so callers must supply
' their own fallback.
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml.XPath
Imports MELVANIA.Diagnostics.Logging
Imports HtmlAgilityPack

Namespace Common
    Public Class Web

        Public Shared Function GetEncoding(html As String) As Encoding

            Dim encoding As Encoding = Nothing
            Dim node As XPathNavigator = Nothing
            Try

                ' This call sits inside the Try, so a null html, which fails in ToLower, is caught
                ' below and yields Nothing.
                node = MELVANIA.Documents.Common.Web.GetEncodingMetaCharsetContent(html)

                If node IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(node.Value) Then
                    ' For "text/html; charset=utf-8", the optional media-type group takes
                    ' "text/html; " and the charset group gets "utf-8". A bare "utf-8" from a
                    ' charset attribute matches with both leading groups empty.
                    Dim charsetRegex As New Regex("([A-Z0-9\/]+\;\s*|)(charset+\=|)(?<charset>[A-Z0-9\-]+)", RegexOptions.IgnoreCase)
                    Dim match As Match = charsetRegex.Match(node.Value)

                    If match.Success AndAlso match.Groups("charset").Success Then

                        ' An unknown charset name throws here and is handled by the Catch below.
                        encoding = Encoding.GetEncoding(match.Groups("charset").Value)

                    Else
                        Dim content As New StringBuilder
                        content.AppendLine("Charset could not be determined")
                        content.Append("Content-Type content: " & node.Value)

                        Logger.Log(content.ToString(), LogLevel.Warning)
                    End If
                Else
                    Logger.Log("Unable to find a meta tag with charset information in MELVANIA.Documents.Common.Web.GetEncoding(html)", LogLevel.Warning)
                End If

            Catch ex As Exception
                Dim content As New StringBuilder
                content.AppendLine("Charset could not be determined")
                If node IsNot Nothing Then
                    content.AppendLine("Content-Type content: " & node.Value)
                End If
                content.Append(ex.ToString())

                Logger.Log(content.ToString(), LogLevel.Warning)
            End Try
            Return encoding
        End Function

        Private Shared Function GetEncodingMetaCharsetContent(html As String) As XPathNavigator

            Dim content As XPathNavigator
            Dim document As New HtmlDocument()
            Dim navigator As HtmlNodeNavigator

            ' Lowercasing lets the lowercase XPath names and the 'content-type' literal match
            ' markup written in any case.
            document.LoadHtml(html.ToLower())
            navigator = document.CreateNavigator()

            ' The queries run in order and the first hit wins: the HTML5 charset attribute first,
            ' then http-equiv inside head, then a top-level meta for fragments with no html or
            ' head element.
            content = navigator.SelectSingleNode("/html/head/meta/@charset")
            If content Is Nothing Then
                content = navigator.SelectSingleNode("/html/head/meta[@http-equiv='content-type']/@content")
            End If

            If content Is Nothing Then
                content = navigator.SelectSingleNode("/meta[@http-equiv='content-type']/@content")
            End If

            Return content

        End Function
    End Class
End Namespace
