Imports MELVANIA.Documents.Xml

Public Class XmlTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    <Fact>
    Public Sub Transform_UsesTheXmlStylesheetBesideTheFile()
        File.WriteAllText(Path.Combine(_folder, "letter.xsl"),
            "<xsl:stylesheet version=""1.0"" xmlns:xsl=""http://www.w3.org/1999/XSL/Transform"">" &
            "<xsl:output method=""html""/><xsl:template match=""/""><html><body><h1><xsl:value-of select=""/letter/to""/></h1></body></html></xsl:template></xsl:stylesheet>")
        Dim xmlPath As String = Path.Combine(_folder, "letter.xml")
        File.WriteAllText(xmlPath, "<?xml version=""1.0""?><?xml-stylesheet type=""text/xsl"" href=""letter.xsl""?><letter><to>Ada</to></letter>")

        Using document As New XmlDocument(xmlPath)
            Assert.True(document.HasStylesheet)
            Assert.Equal("letter.xsl", document.XmlStylesheet.Href)
            Dim result As MELVANIA.IO.IFile = document.Transform()
            Assert.Equal("text/html", result.MimeType)
            Assert.Contains("<h1>Ada</h1>", New StreamReader(result.Stream).ReadToEnd())
        End Using
    End Sub

    <Fact>
    Public Sub Transform_WithoutStylesheet_ReturnsXmlOutput()
        Using document As New XmlDocument()
            document.LoadXml("<a/>")
            Assert.False(document.HasStylesheet)
            Using out As New MemoryStream()
                Assert.Equal(System.Xml.XmlOutputMethod.Xml, document.Transform(out))
                Assert.Equal(0, out.Length)
            End Using
        End Using
    End Sub
End Class
