' PNG save options that convert to Aspose PngOptions. The PNG branch of SetImageSize attaches CMX
' rasterization options sized from ImageSize.
Namespace Imaging.Saving
    Public Class PngSaveOptions
        Inherits DalteVik.Imaging.Saving.SaveOptions

        Public Sub New()
            MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Png)
        End Sub

        Protected Overrides Function ConvertSaveOptions() As Object
            Dim result As New Aspose.Imaging.ImageOptions.PngOptions

            MyBase.SetImageSize(MELVANIA.Documents.Saving.SaveFormat.Png, result)

            Return result
        End Function

    End Class
End Namespace
