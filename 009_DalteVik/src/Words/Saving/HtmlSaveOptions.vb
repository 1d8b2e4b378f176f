' Configures saving to HTML-family formats. The constructors apply shared defaults from the
' MELVANIA HtmlSaveOptions type, and the format check is delegated to the DalteVik.Saving
' verifier. ConvertSaveOptions then builds an Aspose.Words HtmlSaveOptions from the converted
' format, the Base64 image flag and the image folder.
Imports DalteVik.Saving

Namespace Words.Saving
  Public Class HtmlSaveOptions
    Inherits SaveOptions
    Implements MELVANIA.Documents.Saving.IHtmlSaveOptions

    Public Sub New()
      ' With no argument the format is plain Html, which then goes through the same default setup.
      Me.New(MELVANIA.Documents.Saving.SaveFormat.Html)
    End Sub

    Public Sub New(saveFormat As MELVANIA.Documents.Saving.SaveFormat)
      MyBase.New(saveFormat)

      ' Defaults are applied after the base constructor has stored and checked the format, so they
      ' land on the fully initialised instance.
      MELVANIA.Documents.Saving.HtmlSaveOptions.SetDefaultValues(Me)
    End Sub

    Protected Overrides Sub VerifySaveFormat(saveFormat As MELVANIA.Documents.Saving.SaveFormat)
      DalteVik.Saving.HtmlSaveOptions.Verify(saveFormat)
    End Sub

    Protected Overrides Function ConvertSaveOptions() As Object
      Return New Aspose.Words.Saving.HtmlSaveOptions(SaveFormatConverter.ConvertToWords(SaveFormat)) With {
          .ExportImagesAsBase64 = Me.ExportImagesAsBase64,
          .ImagesFolder = Me.ImageFolder
        }
    End Function

    Public Property ExportImagesAsBase64 As Boolean Implements MELVANIA.Documents.Saving.IHtmlSaveOptions.ExportImagesAsBase64
    Public Property ImageFolder As String Implements MELVANIA.Documents.Saving.IHtmlSaveOptions.ImageFolder
  End Class
End Namespace
