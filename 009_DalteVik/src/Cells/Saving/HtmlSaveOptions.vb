' HTML and MHTML save settings for workbooks, initialised from shared HTML defaults and converted
' into Aspose.Cells.HtmlSaveOptions when saving.
Imports MELVANIA.Documents.Saving

Namespace Cells.Saving
  Public Class HtmlSaveOptions
    Inherits SaveOptions
    Implements IHtmlSaveOptions

    Public Sub New()
      Me.New(SaveFormat.Html)
    End Sub
    Public Sub New(saveFormat As SaveFormat)
      MyBase.New(saveFormat)
      MELVANIA.Documents.Saving.HtmlSaveOptions.SetDefaultValues(Me)
    End Sub

    ''' <summary>
    ''' Format checks are delegated to the shared HTML rules rather than to the Cells-wide supported
    ''' list.
    ''' </summary>
    Protected Overrides Sub VerifySaveFormat(saveFormat As SaveFormat)
      DalteVik.Saving.HtmlSaveOptions.Verify(saveFormat)
    End Sub
    ''' <summary>
    ''' Copies the Base64 image flag and passes ImageFolder as the Aspose PdfExportImagesFolder
    ''' setting; the Aspose output format comes from GetSaveFormat.
    ''' </summary>
    Protected Overrides Function ConvertSaveOptions() As Object
      Dim cellsSaveOptions = New Aspose.Cells.HtmlSaveOptions(GetSaveFormat()) _
        With {.ExportImagesAsBase64 = Me.ExportImagesAsBase64}
      cellsSaveOptions.PdfExportImagesFolder = ImageFolder
      Return cellsSaveOptions
    End Function
    Private Function GetSaveFormat() As Aspose.Cells.SaveFormat
      ' Only MHtml selects MHTML output; Html and any other format produce plain HTML.
      Select Case Me.SaveFormat
        Case SaveFormat.MHtml
          Return Aspose.Cells.SaveFormat.MHtml
        Case Else
          Return Aspose.Cells.SaveFormat.Html
      End Select
    End Function

    Public Property ExportImagesAsBase64 As Boolean Implements IHtmlSaveOptions.ExportImagesAsBase64
    Public Property ImageFolder As String Implements IHtmlSaveOptions.ImageFolder
  End Class
End Namespace
