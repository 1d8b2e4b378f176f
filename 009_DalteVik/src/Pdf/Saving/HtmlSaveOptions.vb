' Describes HTML export and turns it into Aspose.Pdf.HtmlSaveOptions when ConvertSaveOptions is
' called. Every result embeds all parts in the HTML, positions letters in em units and saves no
' fonts.
Namespace Pdf.Saving

    Public Class HtmlSaveOptions
        Inherits SaveOptions
        Implements MELVANIA.Documents.Saving.IHtmlSaveOptions

        Sub New()
            MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Html)
        End Sub

        Public Property ExportImagesAsBase64 As Boolean Implements MELVANIA.Documents.Saving.IHtmlSaveOptions.ExportImagesAsBase64

        Public Property ImageFolder As String Implements MELVANIA.Documents.Saving.IHtmlSaveOptions.ImageFolder

        Protected Overrides Function ConvertSaveOptions() As Object
            Dim result As New Aspose.Pdf.HtmlSaveOptions
            result.PartsEmbeddingMode = Aspose.Pdf.HtmlSaveOptions.PartsEmbeddingModes.EmbedAllIntoHtml
            result.LettersPositioningMethod = Aspose.Pdf.HtmlSaveOptions.LettersPositioningMethods.UseEmUnitsAndCompensationOfRoundingErrorsInCss
            result.FontSavingMode = Aspose.Pdf.HtmlSaveOptions.FontSavingModes.DontSave
            ' Base64 export wins: when it is on, ImageFolder is ignored. Otherwise a non-empty
            ' folder receives both raster and SVG images. With neither set, Aspose's own image
            ' defaults apply.
            If Me.ExportImagesAsBase64 Then
                result.RasterImagesSavingMode = Aspose.Pdf.HtmlSaveOptions.RasterImagesSavingModes.AsEmbeddedPartsOfPngPageBackground
            ElseIf Not String.IsNullOrEmpty(Me.ImageFolder) Then
                result.SpecialFolderForAllImages = Me.ImageFolder
                result.SpecialFolderForSvgImages = Me.ImageFolder
            End If
            Return result
        End Function

    End Class

End Namespace
