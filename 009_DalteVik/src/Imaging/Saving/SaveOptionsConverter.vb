' Turns generic save options into image save options. The shared PDF save options go to their own
' PDF converter, and all other options go to the general converter.
Namespace Imaging.Saving
    Public Class SaveOptionsConverter
        Public Shared Function ToImagingSaveOptions(saveOptions As MELVANIA.Documents.Saving.ISaveOptions) As MELVANIA.Documents.Saving.IImageSaveOptions
            If TypeOf saveOptions Is DalteVik.Saving.PdfSaveOptions Then
                Return DalteVik.Saving.PdfSaveOptionsConverter.ToImagingSaveOptions(DirectCast(saveOptions, DalteVik.Saving.PdfSaveOptions))
            Else
                Return DalteVik.Saving.SaveOptionsConverter.ToImagingSaveOptions(saveOptions)
            End If
        End Function
    End Class
End Namespace
