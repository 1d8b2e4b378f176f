' Creates workbook save options for a given save format or MIME type.
Imports MELVANIA.Documents.Saving
Namespace Cells.Saving
  Public Class SaveOptionsFactory
    Public Overloads Shared Function Create(saveFormat As SaveFormat) As MELVANIA.Documents.Saving.ISaveOptions
      Select Case saveFormat
        Case MELVANIA.Documents.Saving.SaveFormat.Pdf : Return New PdfSaveOptions()
        Case MELVANIA.Documents.Saving.SaveFormat.Html, MELVANIA.Documents.Saving.SaveFormat.MHtml : Return New HtmlSaveOptions(saveFormat)
        Case MELVANIA.Documents.Saving.SaveFormat.Text : Return New TextSaveOptions
        ' Original has no case here, so it throws along with any other unlisted format; it is
        ' built through OriginalSaveOptions from a document instead.
        Case Else : Throw New SaveFormatNotSupportedException(saveFormat, SaveOptions.SupportedSaveFormats)
      End Select
    End Function
    ''' <summary>
    ''' The MIME type is first turned into a save format, which is then handled exactly as in
    ''' Create.
    ''' </summary>
    Public Overloads Shared Function CreateByMimeType(mimeType As String) As MELVANIA.Documents.Saving.ISaveOptions
      Return SaveOptionsFactory.Create(MELVANIA.Documents.Saving.SaveFormatConverter.ConvertFromMimeType(mimeType))
    End Function
  End Class
End Namespace
