Imports System.IO
Imports Xunit

''' <summary>PDF jobs of DalteVik.Pdf.Document on PDFs the tests make.</summary>
Public Class PdfDocumentTests

    ''' <summary>A one-page PDF with the text, written by DalteVik's Word document.</summary>
    Private Shared Function TextPdf(text As String) As MemoryStream
        Dim word As New Aspose.Words.Document()
        Call New Aspose.Words.DocumentBuilder(word).Write(text)
        Dim docx As New MemoryStream()
        word.Save(docx, Aspose.Words.SaveFormat.Docx)
        docx.Position = 0
        Dim ms As New MemoryStream()
        Using document As New DalteVik.Words.Document(docx)
            document.Save(ms, New DalteVik.Words.Saving.PdfSaveOptions())
        End Using
        ms.Position = 0
        Return ms
    End Function

    Private Shared Function BlankPdf(pages As Integer, Optional password As String = Nothing) As MemoryStream
        Using doc As New PdfSharp.Pdf.PdfDocument()
            For i = 1 To pages
                doc.AddPage()
            Next
            If password IsNot Nothing Then doc.SecuritySettings.UserPassword = password
            Dim ms As New MemoryStream()
            doc.Save(ms, False)
            ms.Position = 0
            Return ms
        End Using
    End Function

    <Fact>
    Public Sub LoadsAndCountsPages()
        Using pdf = BlankPdf(3), doc As New DalteVik.Pdf.Document(pdf)
            Assert.Equal(3, doc.Pages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AnEncryptedPdfOpensOnlyWithItsPassword()
        Using pdf = BlankPdf(2, "secret")
            Assert.Throws(Of DalteVik.Exceptions.IncorrectPasswordException)(Sub() Call New DalteVik.Pdf.Document(pdf).Dispose())
            Dim password As New Global.System.Security.SecureString()
            For Each c In "secret"
                password.AppendChar(c)
            Next
            pdf.Position = 0
            Using doc As New DalteVik.Pdf.Document(), options As New MELVANIA.Documents.Loading.LoadOptions("application/pdf", password)
                doc.Load(pdf, options)
                Assert.Equal(2, doc.Pages.Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ExtractsText()
        Using pdf = TextPdf("Patent office letter"), doc As New DalteVik.Pdf.Document(pdf)
            Assert.True(doc.HasTextInformation())
            Assert.Contains("Patent office letter", doc.GetContent())
        End Using
    End Sub

    <Fact>
    Public Sub AttachmentsAreSavedWithThePdf()
        Using pdf = BlankPdf(1), saved As New MemoryStream()
            Using doc As New DalteVik.Pdf.Document(pdf)
                doc.Attachments.Add(New MemoryStream(Global.System.Text.Encoding.UTF8.GetBytes("note")), "note.txt", "text/plain")
                doc.Save(saved)
            End Using
            saved.Position = 0
            Using doc As New DalteVik.Pdf.Document(saved)
                Dim attachment = doc.Attachments.Single()
                Assert.Equal("note.txt", attachment.Name)
                attachment.Stream.Position = 0
                Assert.Equal("note", New StreamReader(attachment.Stream).ReadToEnd())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub MetadataIsSavedWithThePdf()
        Using pdf = BlankPdf(1), saved As New MemoryStream()
            Using doc As New DalteVik.Pdf.Document(pdf)
                doc.DocumentMetadata.Title = "Office action"
                doc.DocumentMetadata.Author = "Examiner"
                doc.Save(saved)
            End Using
            saved.Position = 0
            Using doc As New DalteVik.Pdf.Document(saved)
                Assert.Equal("Office action", doc.DocumentMetadata.Title)
                Assert.Equal("Examiner", doc.DocumentMetadata.Author)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub MergesTwoPdfs()
        Using first = BlankPdf(2), second = BlankPdf(3), merger As New DalteVik.Pdf.Merger()
            merger.Add(first, "application/pdf")
            merger.Add(second, "application/pdf")
            Using merged = merger.Merge()
                Assert.Equal(5, merged.Pages.Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ImagesBecomePages()
        Dim png = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        Using bitmap As New Drawing.Bitmap(20, 10)
            bitmap.Save(png, Drawing.Imaging.ImageFormat.Png)
        End Using
        Try
            Dim generator As New DalteVik.Pdf.Generator()
            generator.AddImage(png)
            generator.AddImage(png)
            Using result As New MemoryStream()
                generator.Save(result, False)
                result.Position = 0
                Using doc As New DalteVik.Pdf.Document(result)
                    Assert.Equal(2, doc.Pages.Count)
                End Using
            End Using
        Finally
            File.Delete(png)
        End Try
    End Sub

    <Fact>
    Public Sub BookmarksGoThroughXml()
        Dim xml As New MemoryStream()
        Using pdf = BlankPdf(2), doc As New DalteVik.Pdf.Document(pdf)
            doc.Outlines.CreateRootBookmark("Claims")
            doc.Outlines.ExportToXml(xml)
        End Using
        Using pdf = BlankPdf(2), doc As New DalteVik.Pdf.Document(pdf)
            doc.Outlines.ImportFromXml(xml)
            Using saved As New MemoryStream()
                doc.Save(saved)
                saved.Position = 0
                Using reread As New DalteVik.Pdf.Document(saved)
                    Assert.Equal("Claims", reread.Outlines.Single().Title)
                End Using
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ANewLinkActionIsWrittenToThePdf()
        Using pdf = BlankPdf(1), saved As New MemoryStream()
            Using doc As New DalteVik.Pdf.Document(pdf)
                doc.Pages(0).Annotations.AddLinkAnnotation("https://old.example/", New Global.System.Drawing.Rectangle(10, 10, 100, 20))
                doc.Pages(0).Annotations.OfType(Of DalteVik.Pdf.Annotations.LinkAnnotation)().Single().Action = New DalteVik.Pdf.Actions.UriAction("https://new.example/")
                doc.Save(saved)
            End Using
            saved.Position = 0
            Using sharp = PdfSharp.Pdf.IO.PdfReader.Open(saved, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
                Assert.Equal("https://new.example/", sharp.Pages(0).Annotations(0).Elements.GetDictionary("/A").Elements.GetString("/URI"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub StampsALetterheadOnEveryPage()
        Using letterhead = TextPdf("LETTERHEAD"), pdf = BlankPdf(2), saved As New MemoryStream()
            Using doc As New DalteVik.Pdf.Document(pdf)
                Assert.True(doc.ApplyStationery(letterhead, letterhead, True))
                doc.Save(saved)
            End Using
            saved.Position = 0
            Using doc As New DalteVik.Pdf.Document(saved)
                Assert.Equal(2, doc.Pages.Count)
                Assert.Contains("LETTERHEAD", doc.GetContent())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub APageImageIsReadFromItsStream()
        Using pdf = BlankPdf(1), doc As New DalteVik.Pdf.Document(pdf), extractor As New DalteVik.Pdf.ImageExtractor(doc)
            Using jpeg = extractor.ExtractImageFromPage(1, 72)
                Dim head(1) As Byte
                Assert.Equal(2, jpeg.Read(head, 0, 2))
                Assert.Equal(New Byte() {&HFF, &HD8}, head)
            End Using
        End Using
    End Sub

End Class
