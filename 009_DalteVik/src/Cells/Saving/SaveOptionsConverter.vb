' Routes generic save options to the PDF, HTML or plain converter by interface. An object that
' implements both the PDF and HTML interfaces takes the PDF route.
Imports MELVANIA.Documents.Saving

Namespace Cells.Saving
  Public Class SaveOptionsConverter
    Public Overloads Shared Function ToCellsSaveOptions(saveOptions As ISaveOptions) As SaveOptions
      If TypeOf saveOptions Is IPdfSaveOptions Then
        Return DalteVik.Saving.PdfSaveOptionsConverter.ToCellsSaveOptions(CType(saveOptions, IPdfSaveOptions))
      ElseIf TypeOf saveOptions Is IHtmlSaveOptions Then
        Return DalteVik.Saving.HtmlSaveOptionsConverter.ToCellsSaveOptions(CType(saveOptions, IHtmlSaveOptions))
      Else
        Return DalteVik.Saving.SaveOptionsConverter.ToCellsSaveOptions(saveOptions)
      End If
    End Function
  End Class
End Namespace
