Imports System.IO
Imports System.IO.Compression
Imports DalteVik.Words
Imports DocumentFormat.OpenXml.Packaging
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Convert.Status
Imports MELVANIA.Documents.Converting
Imports Xunit
Imports W = DocumentFormat.OpenXml.Wordprocessing

Public Class BatchTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "022-batch-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>A DOCX with one paragraph; with automatic hyphenation switched on when hyphenate.</summary>
    Private Function MakeDocx(name As String, Optional hyphenate As Boolean = False) As String
        Dim target = Path.Combine(_folder, name)
        Using word = WordprocessingDocument.Create(target, DocumentFormat.OpenXml.WordprocessingDocumentType.Document)
            Dim main = word.AddMainDocumentPart()
            main.Document = New W.Document(New W.Body(New W.Paragraph(New W.Run(New W.Text("Silbentrennung")))))
            If hyphenate Then
                main.AddNewPart(Of DocumentSettingsPart)().Settings = New W.Settings(New W.AutoHyphenation())
            End If
        End Using
        Return target
    End Function

    Private Function MakePdf(name As String, pages As Integer) As String
        Dim target = Path.Combine(_folder, name)
        Using doc As New PdfSharp.Pdf.PdfDocument()
            For i = 1 To pages
                doc.AddPage()
            Next
            doc.Save(target)
        End Using
        Return target
    End Function

    Private Shared Function PageCount(path As String) As Integer
        Using pdf As New DalteVik.Pdf.Document(path)
            Return pdf.Pages.Count
        End Using
    End Function

    ''' <summary>
    ''' The pre-check flags the hyphenated document, so the batch stops at the warning dialog
    ''' (WPF, absent here) before anything is converted; without the check both are converted.
    ''' </summary>
    <Fact>
    Public Sub BatchStopsAtThePreCheckOfADocumentThatWillFail()
        Dim good = MakeDocx("good.docx"), bad = MakeDocx("bad.docx", hyphenate:=True)
        Dim targets = {Path.ChangeExtension(good, ".pdf"), Path.ChangeExtension(bad, ".pdf")}
        Assert.Equal(CheckPreConditionsForConvertResult.OK, DalteVik.Words.Document.CheckPreConditionsForConvert(good))
        Assert.Equal(CheckPreConditionsForConvertResult.Passed Or CheckPreConditionsForConvertResult.Hyphenation, DalteVik.Words.Document.CheckPreConditionsForConvert(bad))

        Dim checkedStatus = All2Pdf.Converting.ConvertWithCheckingPreConditions({good, bad}, targets, Converter.Aspose, Saving.SaveFormat.Pdf)
        Assert.NotEqual(Attribute.Ok, checkedStatus)
        Assert.False(File.Exists(targets(0)))

        Assert.Equal(Attribute.Ok, All2Pdf.Converting.Convert({good, bad}, targets, Converter.Aspose, Saving.SaveFormat.Pdf))
        Assert.Equal(1, PageCount(targets(1)))
    End Sub

    <Fact>
    Public Sub PdfsAreMergedAndExported()
        Dim first = MakePdf("first.pdf", 2), second = MakePdf("second.pdf", 1)
        Dim merged = Path.Combine(_folder, "merged.pdf")
        Using merger As New Merge.Pdf() With {.UseTextRecognition = True}
            merger.Add(first, "application/pdf")
            merger.Add(second, "application/pdf")
            merger.Merge(merged)
        End Using
        Assert.Equal(3, PageCount(merged))

        Dim exported = Path.Combine(_folder, "exported.pdf")
        Using exporter As New Export.Pdf()
            exporter.Add(second, "application/pdf").Link = "https://example.org/akte"
            exporter.Merge(exported)
        End Using
        Using pdf = PdfSharp.Pdf.IO.PdfReader.Open(exported, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
            Assert.Equal(1, pdf.PageCount)
            Assert.True(pdf.Pages(0).Annotations.Count > 0)
        End Using
    End Sub

    <Fact>
    Public Sub DoVeHashCoversAttachmentsOfADocument()
        Dim source = MakePdf("with-attachment.pdf", 1)
        Using pdf As New DalteVik.Pdf.Document(source)
            Using note As New MemoryStream(Text.Encoding.UTF8.GetBytes("Anlage"))
                pdf.Attachments.Add(note, "note.txt", "text/plain")
            End Using
            pdf.Save(source)
        End Using

        Dim hash As PO6DoVeHash.DoVeHash
        Using file As New MELVANIA.IO.File(source)
            hash = Cryptography.GetDoVeHash(file)
        End Using
        Assert.Equal("with-attachment", hash.FileNameBase)
        Assert.False(String.IsNullOrEmpty(hash.HashValue))
        Dim attachment = Assert.Single(hash.Items)
        Assert.Equal("note", attachment.FileNameBase)
        Assert.Equal(".txt", attachment.FileNameExt)
        Assert.Equal(MELVANIA.Security.Cryptography.MD5.ComputeHash(New MemoryStream(Text.Encoding.UTF8.GetBytes("Anlage"))), attachment.HashValue)
    End Sub

    <Fact>
    Public Sub DoVeHashOfAMailCoversItsAttachments()
        Dim eml = Path.Combine(_folder, "brief.eml")
        Using mail = DalteVik.Mails.MailMessageFactory.Create("a@example.org", "b@example.org", "Akte 4711", "Anbei die Anlage", False)
            Using note As New MemoryStream(Text.Encoding.UTF8.GetBytes("Anlage"))
                mail.Attachments.Add(note, "note.txt", "text/plain")
                mail.Save(eml)
            End Using
        End Using

        Dim hash As PO6DoVeHash.DoVeHash
        Using file As New MELVANIA.IO.File(eml)
            hash = Cryptography.GetDoVeHash(file)
        End Using
        Assert.Equal("brief", hash.FileNameBase)
        Assert.Equal(".EML", hash.FileNameExt)
        Assert.False(String.IsNullOrEmpty(hash.HashValue))
        Assert.Equal("note", Assert.Single(hash.Items).FileNameBase)
    End Sub

    <Fact>
    Public Sub DoVeHashCoversTheEntriesOfAZip()
        Dim zip = Path.Combine(_folder, "akte.zip")
        Using archive = ZipFile.Open(zip, ZipArchiveMode.Create)
            Using writer As New StreamWriter(archive.CreateEntry("a.txt").Open())
                writer.Write("eins")
            End Using
            Using writer As New StreamWriter(archive.CreateEntry("sub/b.txt").Open())
                writer.Write("zwei")
            End Using
        End Using

        Dim hash = Cryptography.GetMD5DoVeHash(zip)
        Assert.False(String.IsNullOrEmpty(hash.HashValue))
        ' Subfolders come before files.
        Assert.Equal({"sub/", "a"}, hash.Items.Select(Function(i) i.FileNameBase).ToArray())
        Assert.Equal("b", Assert.Single(hash.Items(0).Items).FileNameBase)
    End Sub

End Class
