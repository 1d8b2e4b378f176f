Imports DalteVik.Saving

Namespace Words.Saving
  Public Class ImageSaveOptions
    Inherits SaveOptions

    Public Sub New(saveFormat As MELVANIA.Documents.Saving.SaveFormat)
      MyBase.New(saveFormat)
    End Sub

    Protected Overrides Sub VerifySaveFormat(saveFormat As MELVANIA.Documents.Saving.SaveFormat)
      DalteVik.Saving.ImageSaveOptions.Verify(saveFormat)
    End Sub

    ''' <summary>
    ''' Both values default to 0 unless set and are passed to Aspose unchanged.
    ''' </summary>
    Public Property Resolution As Single
    Public Property JpegQuality As Integer

    Protected Overrides Function ConvertSaveOptions() As Object
      Return New Aspose.Words.Saving.ImageSaveOptions(Me.GetSaveFormat) With {
          .Resolution = Me.Resolution,
          .JpegQuality = Me.JpegQuality
        }
    End Function

    Private Function GetSaveFormat() As Aspose.Words.SaveFormat
      Select Case SaveFormat
        Case MELVANIA.Documents.Saving.SaveFormat.Png
          Return Aspose.Words.SaveFormat.Png
        ' Png is the only format kept; every other value is saved as Jpeg.
        Case Else
          Return Aspose.Words.SaveFormat.Jpeg
      End Select
    End Function
  End Class
End Namespace
