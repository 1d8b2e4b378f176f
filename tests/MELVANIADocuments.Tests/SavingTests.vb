Imports MELVANIA.Documents.Converting
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Saving

Public Class SavingTests

    Private Const ConverterKey As String = "HKEY_CURRENT_USER\Software\TALDENO\TelteRia\PDFConverter\PDFDeviceName"

    <Fact>
    Public Sub SaveFormat_ConvertsBetweenMimeTypeAndFormat()
        Assert.Equal(SaveFormat.Pdf, SaveFormatConverter.ConvertFromMimeType("application/pdf"))
        Assert.Equal(SaveFormat.Docx, SaveFormatConverter.ConvertFromPath("x.docx"))
        Assert.Equal("text/html", SaveFormatConverter.ConvertToMimeType(SaveFormat.Html))
        Dim ex = Assert.Throws(Of SaveFormatNotSupportedException)(Function() SaveFormatConverter.ConvertFromMimeType("application/x-unknown"))
        Assert.Equal("application/x-unknown", ex.MimeType)
    End Sub

    <Fact>
    Public Sub SaveFormat_LegacyWordMimeTypeGivesDoc()
        Assert.Equal(SaveFormat.Doc, SaveFormatConverter.ConvertFromMimeType("application/msword"))
    End Sub

    <Fact>
    Public Sub PdfSaveOptions_TakeTheDefaultPdfAFormatAndCopyIt()
        Dim previous As PdfFormat = PdfSaveOptions.DefaultPdfFormat
        Try
            PdfSaveOptions.DefaultPdfFormat = PdfFormat.PDF_A_1B
            Using options As New PdfSaveOptions(), copy As New PdfSaveOptions()
                Assert.Equal(SaveFormat.Pdf, options.SaveFormat)
                Assert.Equal(PdfFormat.PDF_A_1B, options.PdfFormat)
                Assert.NotNull(options.Stationery)
                options.PdfFormat = PdfFormat.PDF_A_3B
                options.Flatten = True
                PdfSaveOptions.Copy(options, copy)
                Assert.Equal(PdfFormat.PDF_A_3B, copy.PdfFormat)
            End Using
        Finally
            PdfSaveOptions.DefaultPdfFormat = previous
        End Try
    End Sub

    <Fact>
    Public Sub PdfConverter_IsKeptAsDefaultAndAutoFallsBackToIt()
        Dim previous As Converter = Converter.DefaultTelteRiaConverter
        Try
            Converter.DefaultTelteRiaConverter = Converter.Amyuni
            Assert.Same(Converter.Amyuni, Converter.DefaultTelteRiaConverter)
            Using options As New PdfConverterSaveOptions()
                Assert.Same(Converter.Amyuni, options.Converter)
            End Using
            ' An unknown stored name falls back to Aspose and is written back.
            MELVANIA.Registry.SetValue(ConverterKey, "NoSuchPrinter")
            Assert.Same(Converter.Aspose, Converter.DefaultTelteRiaConverter)
            Assert.Equal("Aspose", MELVANIA.Registry.GetValue(ConverterKey))
        Finally
            Converter.DefaultTelteRiaConverter = previous
        End Try
    End Sub
End Class
