Imports System.IO
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Convert
Imports Xunit

''' <summary>An image converted to PDF, and the content and title of a PDF read by its path.</summary>
Public Class ImageAndContentTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "022-image-content-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    <Fact>
    Public Sub APngBecomesAPdf()
        Dim png = Path.Combine(_folder, "stamp.png")
        Using bitmap As New System.Drawing.Bitmap(200, 80)
            bitmap.Save(png, System.Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim target = Path.Combine(_folder, "stamp.pdf")
        Assert.True(DocumentConverter.CanConvert("image/png"))
        Using converter As New DocumentConverter()
            Assert.True(converter.Convert(png, target))
        End Using
        Using pdf As New DalteVik.Pdf.Document(target)
            Assert.Equal(1, pdf.Pages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ContentAndTitleOfAPdfAreReadByItsPath()
        Dim source = Path.Combine(_folder, "decision.pdf")
        Using pdf As New Aspose.Pdf.Document()
            pdf.Info.Title = "Decision T 0815"
            pdf.Pages.Add().Paragraphs.Add(New Aspose.Pdf.Text.TextFragment("The appeal is dismissed."))
            pdf.Save(source)
        End Using
        Assert.Contains("The appeal is dismissed.", Document.GetContent(source))
        Assert.Equal("Decision T 0815", Document.GetTitle(source))
    End Sub

End Class
