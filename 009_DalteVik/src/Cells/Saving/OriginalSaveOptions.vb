' Save settings that write a workbook back in a format chosen from its current MIME type. The
' constructor records the loaded file format and prepares matching Aspose.Cells save options,
' which ConvertSaveOptions returns.
Imports MELVANIA.Documents.Saving
Imports Aspose.Cells
Imports MELVANIA.Documents.Mapping.FileTypes

Namespace Cells.Saving
  Public Class OriginalSaveOptions
    Inherits SaveOptions
    Friend ReadOnly Property Format As Aspose.Cells.FileFormatType
    Friend ReadOnly Property AsposeSaveOptions As Aspose.Cells.SaveOptions
    Public Sub New(doc As Document)
      MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Original)
      _Format = doc.GetInternalAsposeDocument.FileFormat
      ' Xls, Xlt, Xla and Xlw save as Excel 97-2003, and CSV saves as CSV text. Everything else,
      ' Xlm and Xlsm included, saves as XLSX.
      Select Case Types.GetFileTypeByMimeType(doc.CurrentMimeType)
        Case FileType.Xls, FileType.Xlt, FileType.Xla, FileType.Xlw
          _AsposeSaveOptions = New XlsSaveOptions(Aspose.Cells.SaveFormat.Excel97To2003)
        Case FileType.CSV
          _AsposeSaveOptions = New TxtSaveOptions(Aspose.Cells.SaveFormat.CSV)
        Case Else
          _AsposeSaveOptions = New OoxmlSaveOptions(Aspose.Cells.SaveFormat.Xlsx)
      End Select
    End Sub

    Protected Overrides Function ConvertSaveOptions() As Object
      Return Me.AsposeSaveOptions
    End Function
  End Class
End Namespace
