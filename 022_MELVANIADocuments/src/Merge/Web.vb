' Keeps one parsed HTML document and merges the body of each incoming document into it, returning
' the accumulated markup after every call.
Imports HtmlAgilityPack

Namespace Merge
Public Class Web

    Private _document As HtmlAgilityPack.HtmlDocument

    Sub New(ByVal htmlContent As String)
        Me._document = New HtmlAgilityPack.HtmlDocument()
        Me._document.LoadHtml(htmlContent)
    End Sub

    Public Function Merge(htmlContent As String, Optional append As Boolean = True) As String
        Dim incomingDocument As New HtmlAgilityPack.HtmlDocument()
        incomingDocument.LoadHtml(htmlContent)

        Dim body As String = incomingDocument.DocumentNode.DescendantsAndSelf.Where(Function(d) String.Compare(d.Name, "body", StringComparison.OrdinalIgnoreCase) = 0).Select(Function(d) d.InnerHtml).FirstOrDefault

        Dim bodyNode As HtmlAgilityPack.HtmlNode = Me._document.DocumentNode.DescendantsAndSelf.Where(Function(d) String.Compare(d.Name, "body", StringComparison.OrdinalIgnoreCase) = 0).FirstOrDefault

        ' Nothing is merged when this document has no body or the incoming body is empty, but the
        ' current markup is still returned. For example, merging "<p>b</p>" into a body holding
        ' "<p>a</p>" gives "<p>a</p><p>b</p>", and with append False the order is reversed.
        If bodyNode IsNot Nothing AndAlso Not String.IsNullOrEmpty(body) Then
            If (append) Then
                bodyNode.InnerHtml = bodyNode.InnerHtml & body
            Else
                bodyNode.InnerHtml = body & bodyNode.InnerHtml
            End If
        End If

        Return (Me._document.DocumentNode.OuterHtml)
    End Function

End Class
End Namespace
