Imports Xunit

Public Class HtmlTests

    <Fact>
    Public Sub MergeWebAppendsAndPrependsBodies()
        Dim merger As New MELVANIA.Documents.Merge.Web("<html><body><p>base</p></body></html>")
        merger.Merge("<html><BODY><p>after</p></BODY></html>")
        Dim result = merger.Merge("<html><body><p>before</p></body></html>", append:=False)
        Assert.Contains("<body><p>before</p><p>base</p><p>after</p></body>", result)
        ' An incoming document without a body leaves the base unchanged.
        Assert.Equal(result, merger.Merge("<p>no body</p>"))
    End Sub

    <Fact>
    Public Sub ManipulationRemovesAttributesAndReadsBody()
        Dim html = "<html><body><p style=""x"" class=""c"">a<span style=""y"">b</span></p><img style=""z"" src=""i.png""></body></html>"
        Dim cleaned = MELVANIA.Documents.Manipulation.Web.RemoveHtmlAttributes(html, New List(Of String) From {"style"})
        Assert.DoesNotContain("style", cleaned)
        Assert.Contains("class=""c""", cleaned)
        ' Only the named element loses the attributes.
        Dim imagesOnly = MELVANIA.Documents.Manipulation.Web.RemoveAttributesFromElement(html, "IMG", {"style"})
        Assert.Contains("<p style=""x""", imagesOnly)
        Assert.Contains("<img src=""i.png"">", imagesOnly)
        Assert.Equal("<p>x</p>", MELVANIA.Documents.Manipulation.Web.GetHtmlBodyText("<html><body><p>x</p></body></html>"))
        Assert.Equal("abc", MELVANIA.Documents.Manipulation.Common.Linearize("a b" & Environment.NewLine & "c"))
    End Sub

    <Fact>
    Public Sub CharsetIsReadFromMetaTags()
        Assert.Equal("utf-8", MELVANIA.Documents.Common.Web.GetEncoding("<html><head><meta charset=""UTF-8""></head><body></body></html>").WebName)
        Assert.Equal("iso-8859-1", MELVANIA.Documents.Common.Web.GetEncoding("<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=ISO-8859-1""></head></html>").WebName)
        Assert.Null(MELVANIA.Documents.Common.Web.GetEncoding("<html><head></head></html>"))
    End Sub

    <Fact>
    Public Sub CharsetWithoutSpaceAfterTheMediaTypeIsRead()
        Assert.Equal("utf-8", MELVANIA.Documents.Common.Web.GetEncoding("<html><head><meta http-equiv=""Content-Type"" content=""text/html;charset=utf-8""></head></html>").WebName)
    End Sub

End Class
