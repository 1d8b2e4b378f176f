Imports System.IO
Imports DocumentFormat.OpenXml.Packaging
Imports Xunit
Imports W = DocumentFormat.OpenXml.Wordprocessing

''' <summary>
''' The text of Word, mail and slide documents as the classifier reads it, page ranges, protected PDFs,
''' PDF attachments and the OCR text layer, on documents the tests make.
''' </summary>
Public Class ContentAndProtectionTests

    ''' <summary>A PDF with one page per text, written through Aspose.Pdf's paragraphs.</summary>
    Private Shared Function TextPdf(ParamArray pages As String()) As MemoryStream
        Using pdf As New Aspose.Pdf.Document()
            For Each pageText In pages
                pdf.Pages.Add().Paragraphs.Add(New Aspose.Pdf.Text.TextFragment(pageText))
            Next
            Dim ms As New MemoryStream()
            pdf.Save(ms)
            ms.Position = 0
            Return ms
        End Using
    End Function

    Private Shared Function Secure(text As String) As Global.System.Security.SecureString
        Dim result As New Global.System.Security.SecureString()
        For Each c In text
            result.AppendChar(c)
        Next
        Return result
    End Function

    ''' <summary>The document of the MIME type loaded from the stream, as CytaRia's classifier loads it.</summary>
    Private Shared Function ContentOf(stream As Stream, mimeType As String) As String
        Using document = DalteVik.Document.CreateDocumentByMimeType(mimeType)
            document.Load(stream, mimeType)
            Return document.GetContent(MELVANIA.Documents.Pages.Total)
        End Using
    End Function

    <Fact>
    Public Sub WordMailAndSlideDocumentsGiveTheirText()
        Dim docx As New MemoryStream()
        Using word = WordprocessingDocument.Create(docx, DocumentFormat.OpenXml.WordprocessingDocumentType.Document)
            word.AddMainDocumentPart().Document = New W.Document(New W.Body(New W.Paragraph(New W.Run(New W.Text("Vollmacht für das Verfahren")))))
        End Using
        docx.Position = 0
        Assert.Contains("Vollmacht für das Verfahren", ContentOf(docx, "application/vnd.openxmlformats-officedocument.wordprocessingml.document"))

        Dim eml = "From: office@example.org" & vbCrLf & "To: client@example.org" & vbCrLf & "Subject: Renewal due" & vbCrLf &
                  "Content-Type: text/plain; charset=utf-8" & vbCrLf & vbCrLf & "The renewal fee is due." & vbCrLf
        Dim mailText = ContentOf(New MemoryStream(Global.System.Text.Encoding.UTF8.GetBytes(eml)), "message/rfc822")
        Assert.Contains("Renewal due", mailText)
        Assert.Contains("The renewal fee is due.", mailText)

        Assert.Contains("Oral proceedings", ContentOf(SlidesTests.MakePptx("Oral proceedings"), "application/vnd.openxmlformats-officedocument.presentationml.presentation"))
    End Sub

    <Fact>
    Public Sub ContentOfARangeHoldsOnlyItsPages()
        Using pdf = TextPdf("Decision", "Reasons for the decision", "Claim 1 lacks novelty"), doc As New DalteVik.Pdf.Document(pdf)
            Dim text = doc.GetContent(New MELVANIA.Range(2, 2))
            Assert.Contains("Reasons", text)
            Assert.DoesNotContain("Claim 1", text)
        End Using
    End Sub

    <Fact>
    Public Sub APdfWithAUserPasswordOpensWithItAndNotWithAnother()
        Dim protectedPdf As New MemoryStream()
        Using pdf = TextPdf("Annex to the letter"), sharp = PdfSharp.Pdf.IO.PdfReader.Open(pdf, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Modify)
            sharp.SecuritySettings.UserPassword = "kanzlei42"
            sharp.SecuritySettings.OwnerPassword = "owner42"
            sharp.Save(protectedPdf, False)
        End Using
        protectedPdf.Position = 0
        Using doc As New DalteVik.Pdf.Document(), options As New MELVANIA.Documents.Loading.LoadOptions("application/pdf", Secure("kanzlei42"))
            doc.Load(protectedPdf, options)
            Assert.Contains("Annex to the letter", doc.GetContent())
        End Using
        protectedPdf.Position = 0
        Using doc As New DalteVik.Pdf.Document(), options As New MELVANIA.Documents.Loading.LoadOptions("application/pdf", Secure("wrong"))
            Assert.Throws(Of DalteVik.Exceptions.IncorrectPasswordException)(Sub() doc.Load(protectedPdf, options))
        End Using
    End Sub

    ''' <summary>Load options as a caller hands them to Document.Save: the PDF's user password.</summary>
    Private Class PasswordLoadOptions
        Inherits DalteVik.Loading.LoadOptions

        Public Sub New(password As String)
            MyBase.New("application/pdf", Secure(password))
        End Sub

        Protected Overrides Function Convert() As Object
            Return Me
        End Function
    End Class

    <Fact>
    Public Sub SavingAFileLoadsItWithTheGivenLoadOptions()
        Dim protectedPdf As New MemoryStream()
        Using pdf = TextPdf("Annex to the letter"), sharp = PdfSharp.Pdf.IO.PdfReader.Open(pdf, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Modify)
            sharp.SecuritySettings.UserPassword = "kanzlei42"
            sharp.Save(protectedPdf, False)
        End Using
        protectedPdf.Position = 0
        Dim converted As New MemoryStream()
        Using source As New MELVANIA.IO.File(protectedPdf, "application/pdf"), destination As New MELVANIA.IO.File(converted, "application/pdf"), options As New PasswordLoadOptions("kanzlei42")
            DalteVik.Document.Save(source, options, destination, New MELVANIA.Documents.Saving.SaveOptions(MELVANIA.Documents.Saving.SaveFormat.Pdf))
        End Using
        Assert.NotEmpty(converted.ToArray())
    End Sub

    <Fact>
    Public Sub AttachmentsAddedTogetherOrLaterAreAllKept()
        Dim saved As New MemoryStream()
        Using pdf = TextPdf("Letter"), doc As New DalteVik.Pdf.Document(pdf)
            doc.Attachments.Add(New MemoryStream(Global.System.Text.Encoding.UTF8.GetBytes("fees")), "fees.txt", "text/plain")
            doc.Attachments.Add(New MemoryStream(Global.System.Text.Encoding.UTF8.GetBytes("claims")), "claims.txt", "text/plain")
            doc.Save(saved)
        End Using
        saved.Position = 0
        Dim again As New MemoryStream()
        Using doc As New DalteVik.Pdf.Document(saved)
            doc.Attachments.Add(New MemoryStream(Global.System.Text.Encoding.UTF8.GetBytes("power")), "power.txt", "text/plain")
            doc.Save(again)
        End Using
        again.Position = 0
        Using doc As New DalteVik.Pdf.Document(again)
            Assert.Equal({"claims.txt", "fees.txt", "power.txt"}, doc.Attachments.Select(Function(a) a.Name).OrderBy(Function(n) n))
        End Using
    End Sub

    <Fact>
    Public Sub AnOcrResultBecomesTheTextLayer()
        Dim words As New List(Of MELVANIA.Documents.OCR.IOcrWord) From {
            New MELVANIA.Documents.OCR.OcrWord("Prüfungsbescheid", New Global.System.Drawing.RectangleF(300, 400, 900, 80)),
            New MELVANIA.Documents.OCR.OcrWord("Frist", New Global.System.Drawing.RectangleF(1250, 400, 300, 80))}
        Dim result As New MELVANIA.Documents.OCR.OcrResult("Prüfungsbescheid Frist", {New MELVANIA.Documents.OCR.OcrLine("Prüfungsbescheid Frist", words)},
                                                           Nothing, New Global.System.Drawing.Size(2480, 3508), 0)
        Dim saved As New MemoryStream()
        Using pdf As New MemoryStream(), sharp As New PdfSharp.Pdf.PdfDocument()
            sharp.AddPage()
            sharp.Save(pdf, False)
            pdf.Position = 0
            Using doc As New DalteVik.Pdf.Document(pdf)
                Assert.False(doc.HasTextInformation())
                Assert.True(doc.OcrResultHandler.Apply({result}, Nothing))
                doc.Save(saved)
            End Using
        End Using
        saved.Position = 0
        Using doc As New DalteVik.Pdf.Document(saved)
            Dim text = doc.GetContent()
            Assert.Contains("Prüfungsbescheid", text)
            Assert.Contains("Frist", text)
        End Using
    End Sub

End Class
