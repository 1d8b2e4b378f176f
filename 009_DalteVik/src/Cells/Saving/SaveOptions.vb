' Base for workbook save settings. It checks the requested format against the Cells list and,
' unless a subclass overrides conversion, converts by building fresh options for the same format
' through SaveOptionsFactory.
Imports MELVANIA.Documents.Saving
Namespace Cells.Saving

  Public Class SaveOptions
    Inherits DalteVik.SaveOptions

    Public Shared Shadows ReadOnly Property SupportedSaveFormats As SaveFormat() = {SaveFormat.Original, SaveFormat.Pdf, SaveFormat.Html, SaveFormat.Mhtml, SaveFormat.Text}
    Public Sub New(saveFormat As SaveFormat)
      MyBase.New(saveFormat)
    End Sub

    Protected Overrides Sub VerifySaveFormat(saveFormat As SaveFormat)
      MELVANIA.Documents.Saving.SaveOptions.VerifySaveFormat(saveFormat, SaveOptions.SupportedSaveFormats)
    End Sub
    Protected Overrides Function ConvertSaveOptions() As Object
      Return SaveOptionsFactory.Create(Me.SaveFormat).ConvertSaveOptions()
    End Function
  End Class
End Namespace
