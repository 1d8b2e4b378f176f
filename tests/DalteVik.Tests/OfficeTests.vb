Imports System.IO
Imports Xunit

''' <summary>Word, Excel, mail and plain-text jobs of DalteVik on documents the tests make.</summary>
Public Class WordTests

    ''' <summary>A DOCX with the text "Dear Applicant, see claim 1." and a bookmark "Name" around "Applicant".</summary>
    Private Shared Function MakeDocx() As MemoryStream
        Dim document As New Aspose.Words.Document()
        document.BuiltInDocumentProperties.Title = "Letter"
        document.BuiltInDocumentProperties.Author = "Attorney"
        Dim builder As New Aspose.Words.DocumentBuilder(document)
        builder.Write("Dear ")
        builder.StartBookmark("Name")
        builder.Write("Applicant")
        builder.EndBookmark("Name")
        builder.Write(", see claim 1.")
        Dim ms As New MemoryStream()
        document.Save(ms, Aspose.Words.SaveFormat.Docx)
        ms.Position = 0
        Return ms
    End Function

    Private Shared Function Reload(document As DalteVik.Words.Document) As DalteVik.Words.Document
        Dim saved As New MemoryStream()
        document.Save(saved, New DalteVik.Words.Saving.OoxmlSaveOptions())
        saved.Position = 0
        Return New DalteVik.Words.Document(saved)
    End Function

    <Fact>
    Public Sub BookmarkTextIsReadAndWritten()
        Using docx = MakeDocx(), document As New DalteVik.Words.Document(docx)
            Assert.True(document.Bookmarks.Contains("Name"))
            Assert.Equal("Applicant", document.Bookmarks("Name").Text)
            document.Bookmarks("Name").Text = "Ms Smith"
            Using reread = Reload(document)
                Assert.Equal("Ms Smith", reread.Bookmarks("Name").Text)
                Assert.Contains("Dear Ms Smith, see claim 1.", reread.Range.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub VariablesAreKeptWithTheDocument()
        Using docx = MakeDocx(), document As New DalteVik.Words.Document(docx)
            document.Variables.Add("CaseNo", "EP-123")
            Using reread = Reload(document)
                Assert.Equal("EP-123", reread.Variables("CaseNo"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub FindAndReplace()
        Using docx = MakeDocx(), document As New DalteVik.Words.Document(docx)
            Assert.Equal(1, document.Range.Replace("claim 1", "claim 2"))
            Assert.Contains("see claim 2.", document.Range.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PropertiesAreRead()
        Using docx = MakeDocx(), document As New DalteVik.Words.Document(docx)
            Assert.Equal("Letter", document.Metadata.Title)
            Assert.Equal("Attorney", document.Metadata.Author)
            Assert.Equal(5, document.ExtendedProperties.Words)
        End Using
    End Sub

    <Fact>
    Public Sub SavesAsPdf()
        Using docx = MakeDocx(), document As New DalteVik.Words.Document(docx), pdf As New MemoryStream()
            document.Save(pdf, New DalteVik.Words.Saving.PdfSaveOptions())
            pdf.Position = 0
            Using result As New DalteVik.Pdf.Document(pdf)
                Assert.Contains("Dear Applicant", result.GetContent())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SavesAsMhtmlAndRefusesAFormatWithoutAWordTarget()
        Using docx = MakeDocx(), document As New DalteVik.Words.Document(docx), mhtml As New MemoryStream()
            document.Save(mhtml, New DalteVik.Words.Saving.HtmlSaveOptions(MELVANIA.Documents.Saving.SaveFormat.Mhtml))
            Assert.Contains("Dear Applicant", Global.System.Text.Encoding.UTF8.GetString(mhtml.ToArray()))
        End Using
        Assert.Throws(Of NotSupportedException)(Function() New DalteVik.SaveFormatConverter().ConvertTo(Nothing, Nothing, MELVANIA.Documents.Saving.SaveFormat.Rtf, GetType(Aspose.Words.SaveFormat)))
    End Sub

    <Fact>
    Public Sub LinearizeJoinsFourParagraphsIntoOne()
        Dim source As New Aspose.Words.Document()
        Dim builder As New Aspose.Words.DocumentBuilder(source)
        builder.Writeln("The first paragraph")
        builder.Writeln("The second paragraph")
        builder.Writeln("The third paragraph")
        builder.Write("The fourth paragraph")
        Dim docx As New MemoryStream()
        source.Save(docx, Aspose.Words.SaveFormat.Docx)
        docx.Position = 0
        Using document As New DalteVik.Words.Document(docx)
            DalteVik.Words.DocumentLinearizer.Linearize(document)
            Assert.Equal("The first paragraph The second paragraph The third paragraph The fourth paragraph", document.Range.Text.Trim())
        End Using
    End Sub

    ''' <summary>Wraps a toolkit document the test builds node by node.</summary>
    Private Class WrappedDocument
        Inherits DalteVik.Words.Document

        Public Sub New(document As Aspose.Words.Document)
            MyBase.New(document)
        End Sub
    End Class

    ''' <summary>Empty paragraphs go; a paragraph that holds only an image stays with its image.</summary>
    <Fact>
    Public Sub RemoveEmptyLinesKeepsAParagraphHoldingOnlyAnImage()
        Dim source As New Aspose.Words.Document()
        Dim builder As New Aspose.Words.DocumentBuilder(source)
        builder.Writeln("Above")
        builder.Writeln()
        builder.Writeln()
        builder.Writeln()
        builder.Write("Below")
        Dim body = source.FirstSection.Body
        CType(body.GetChildNodes(Aspose.Words.NodeType.Paragraph, False)(2), Aspose.Words.Paragraph).AppendChild(New Aspose.Words.Drawing.Shape(source))
        Using document As New WrappedDocument(source)
            DalteVik.Words.DocumentLinearizer.RemoveEmptyLines(document)
        End Using
        Assert.Equal(3, body.GetChildNodes(Aspose.Words.NodeType.Paragraph, False).Count)
        Assert.Equal(1, body.GetChildNodes(Aspose.Words.NodeType.Shape, True).Count)
    End Sub

    ''' <summary>A paragraph with no child nodes takes in the next one.</summary>
    <Fact>
    Public Sub MergeIntoAParagraphWithoutChildrenTakesTheNextOne()
        Dim source As New Aspose.Words.Document()
        Dim builder As New Aspose.Words.DocumentBuilder(source)
        builder.Writeln()
        builder.Write("The only words")
        Dim first = source.FirstSection.Body.FirstParagraph
        Assert.False(first.HasChildNodes)
        Dim merge = GetType(DalteVik.Words.DocumentLinearizer).GetMethod("Merge", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Assert.True(CBool(merge.Invoke(Nothing, New Object() {first, True})))
        Assert.Equal("The only words", first.GetText().Trim())
        Assert.Equal(1, source.FirstSection.Body.GetChildNodes(Aspose.Words.NodeType.Paragraph, False).Count)
    End Sub

End Class

Public Class CellsTests

    Private Shared Function Table() As DataSet
        Dim ds As New DataSet()
        Dim dt = ds.Tables.Add("Fees")
        dt.Columns.Add("Code", GetType(String))
        dt.Columns.Add("Amount", GetType(Double))
        dt.Rows.Add("A1", 12.5)
        dt.Rows.Add("B2", 40.0)
        Return ds
    End Function

    <Fact>
    Public Sub SheetAndDataTableRoundTrip()
        Using document As New DalteVik.Cells.Document(Table()), saved As New MemoryStream()
            Assert.Equal({"Fees"}, document.Sheets().ToArray())
            document.Save(saved, New DalteVik.Cells.Saving.OriginalSaveOptions(document))
            saved.Position = 0
            Using reread As New DalteVik.Cells.Document(saved)
                Dim dt = reread.Export().Tables("Fees")
                Assert.Equal(2, dt.Rows.Count)
                Assert.Equal("B2", dt.Rows(1)("Code").ToString())
                Assert.Equal(40.0, Convert.ToDouble(dt.Rows(1)("Amount")))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SavesAsCsv()
        Using document As New DalteVik.Cells.Document(Table()), csv As New MemoryStream()
            document.Save(csv, New DalteVik.Cells.Saving.TextSaveOptions())
            Dim lines = Global.System.Text.Encoding.UTF8.GetString(csv.ToArray()).Trim(ChrW(&HFEFF)).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal(3, lines.Length)
            Assert.StartsWith("Code", lines(0))
            Assert.StartsWith("A1", lines(1))
        End Using
    End Sub

End Class

Public Class MailDocumentTests

    Private Const EmlText As String =
        "From: Office <office@example.org>" & vbCrLf &
        "To: client@example.org" & vbCrLf &
        "Subject: Renewal due" & vbCrLf &
        "MIME-Version: 1.0" & vbCrLf &
        "Content-Type: text/plain; charset=utf-8" & vbCrLf & vbCrLf &
        "The renewal fee is due." & vbCrLf

    <Fact>
    Public Sub LoadsAnEml()
        Using eml As New MemoryStream(Global.System.Text.Encoding.UTF8.GetBytes(EmlText)),
              mail As New DalteVik.Mails.MailMessage(eml, DalteVik.Mails.LoadFormat.EML)
            Assert.Equal("Renewal due", mail.Subject)
            Assert.Equal("office@example.org", mail.From.Address)
            Assert.Equal("client@example.org", mail.To(0).Address)
            Assert.Contains("renewal fee", mail.TextBody)
            Assert.Equal("Renewal due", mail.Metadata.Title)
        End Using
    End Sub

    <Fact>
    Public Sub AnAttachmentAddedIsSavedWithTheMail()
        Using mail = DalteVik.Mails.MailMessageFactory.Create("a@example.org", "b@example.org", "With file", "See attachment"),
              saved As New MemoryStream()
            mail.Attachments.Add(New MemoryStream(Global.System.Text.Encoding.UTF8.GetBytes("claims")), "claims.txt", "text/plain")
            mail.Save(saved, New DalteVik.Mails.Saving.EmlSaveOptions())
            saved.Position = 0
            Using reread As New DalteVik.Mails.MailMessage(saved, DalteVik.Mails.LoadFormat.EML)
                Assert.Equal("claims.txt", reread.Attachments(0).Name)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub RepeatedAndEmptyHeaderFieldsAreParsed()
        Dim headers = DalteVik.Mails.HeaderCollection.Parse(
            "Received: from a" & vbCrLf &
            "Received: from b" & vbCrLf &
            "X-Empty:" & vbCrLf &
            "Subject: Renewal due" & vbCrLf)
        Assert.Equal(2, headers.GetValues("Received").Count())
        Assert.Equal("Renewal due", headers("Subject"))
    End Sub

    <Fact>
    Public Sub RecipientsCopyToAnArrayOfIMailAddress()
        Using mail = DalteVik.Mails.MailMessageFactory.Create("a@example.org", "b@example.org", "Recipients", "Body")
            Dim recipients = DirectCast(mail.To, IEnumerable(Of MELVANIA.Documents.Mails.IMailAddress)).ToArray()
            Assert.Equal("b@example.org", recipients.Single().Address)
        End Using
    End Sub

    <Fact>
    Public Sub RtfContentBecomesTheHtmlBody()
        Using mail = DalteVik.Mails.MailMessageFactory.Create("a@example.org", "b@example.org", "Rtf", "Body")
            DalteVik.Mails.MailMessageExtensions.SetHtmlBodyByRtfContent(mail, "{\rtf1\ansi The renewal fee is due.\par}")
            Assert.Contains("renewal fee", mail.HtmlBody)
        End Using
    End Sub

End Class

Public Class TextDocumentTests

    <Fact>
    Public Sub PlainTextIsReadAndSavedAsHtml()
        Using txt As New MemoryStream(Global.System.Text.Encoding.UTF8.GetBytes("Line <1>" & vbLf & "Line 2")),
              document As New DalteVik.Text.Document(), html As New MemoryStream()
            document.Load(txt, "text/plain")
            Assert.Equal("Line <1>" & vbLf & "Line 2", document.GetContent())
            document.Save(html, "text/html")
            Dim result = Global.System.Text.Encoding.UTF8.GetString(html.ToArray())
            Assert.Contains("Line &lt;1&gt;<br />", result)
        End Using
    End Sub

End Class
