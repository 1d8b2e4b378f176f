' JPEG save options that convert to Aspose JpegOptions and attach SVG rasterization options sized
' from ImageSize through the JPEG branch of SetImageSize.
Namespace Imaging.Saving
    Public Class JpegSaveOptions
        Inherits SaveOptions

        Public Sub New()
            MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Jpeg)
        End Sub

        Protected Overrides Function ConvertSaveOptions() As Object
            Dim result As New Aspose.Imaging.ImageOptions.JpegOptions()
            MyBase.SetImageSize(MELVANIA.Documents.Saving.SaveFormat.Jpeg, result)

            Return result
        End Function
    End Class
End Namespace
