Imports System.IO
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Convert
Imports Xunit

Public Class DocumentTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "022-documents-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>A PDF of the given pages; with an image on the first page when withImage.</summary>
    Private Function MakePdf(name As String, pages As Integer, Optional withImage As Boolean = False) As String
        Dim target = Path.Combine(_folder, name)
        Using doc As New PdfSharp.Pdf.PdfDocument()
            For i = 1 To pages
                Dim page = doc.AddPage()
                Using gfx = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
                    gfx.DrawRectangle(PdfSharp.Drawing.XBrushes.Black, 50, 50, 20 * i, 10)
                    If withImage AndAlso i = 1 Then
                        Dim png = Path.Combine(_folder, "image.png")
                        Using bmp As New System.Drawing.Bitmap(4, 3)
                            bmp.Save(png, System.Drawing.Imaging.ImageFormat.Png)
                        End Using
                        Using img = PdfSharp.Drawing.XImage.FromFile(png)
                            gfx.DrawImage(img, 50, 100, 40, 30)
                        End Using
                    End If
                End Using
            Next
            doc.Save(target)
        End Using
        Return target
    End Function

    <Fact>
    Public Sub DocumentIsCreatedByMimeType()
        ' DalteVik's mappings come before those of the CAD part (016), so they win for SVG too.
        Assert.IsType(Of DalteVik.Pdf.Document)(DocumentFactory.CreateDocumentByMimeType("application/pdf"))
        Assert.IsType(Of DalteVik.Words.Document)(DocumentFactory.CreateDocumentByMimeType("application/vnd.openxmlformats-officedocument.wordprocessingml.document"))
        Assert.IsType(Of DalteVik.Imaging.Image)(DocumentFactory.CreateDocumentByMimeType("image/svg+xml"))
        Dim document As IDocument = Nothing
        Assert.False(DocumentFactory.TryCreateDocumentByMimeType("application/x-unknown-022", document))
        Assert.Null(document)
        Assert.Null(MELVANIA.Documents.Document.LoadDocument(Path.Combine(_folder, "unknown.x-022")))
    End Sub

    ''' <summary>Load options as a caller hands them to Document.Save: the PDF's user password.</summary>
    Private Class PasswordLoadOptions
        Inherits DalteVik.Loading.LoadOptions

        Public Sub New(password As String)
            MyBase.New("application/pdf", New System.Net.NetworkCredential(String.Empty, password).SecurePassword)
        End Sub

        Protected Overrides Function Convert() As Object
            Return Me
        End Function
    End Class

    <Fact>
    Public Sub SavingAFileLoadsItWithTheGivenLoadOptions()
        Dim source = Path.Combine(_folder, "protected.pdf")
        Using doc As New PdfSharp.Pdf.PdfDocument()
            doc.AddPage()
            doc.SecuritySettings.UserPassword = "kanzlei42"
            doc.Save(source)
        End Using
        Dim converted As New MemoryStream()
        Using file As New MELVANIA.IO.File(source, "application/pdf"), destination As New MELVANIA.IO.File(converted, "application/pdf"), options As New PasswordLoadOptions("kanzlei42")
            MELVANIA.Documents.Document.Save(file, options, destination, New MELVANIA.Documents.Saving.SaveOptions(MELVANIA.Documents.Saving.SaveFormat.Pdf))
        End Using
        Assert.NotEmpty(converted.ToArray())
    End Sub

    <Fact>
    Public Sub ImagesAreExtractedPerPage()
        Using pdf As New MELVANIA.IO.File(MakePdf("images.pdf", 2, withImage:=True))
            Dim images = New ImageExtractor().GetImages(pdf)
            Assert.Equal({0, 1}, images.Keys.OrderBy(Function(k) k).ToArray())
            Assert.Single(images(0))
            Assert.Empty(images(1))
        End Using
        ' Only PDFs are looked into.
        Using text As New MELVANIA.IO.File(New MemoryStream({1, 2}), "text/plain")
            Assert.Null(New ImageExtractor().GetImages(text))
        End Using
    End Sub

End Class
