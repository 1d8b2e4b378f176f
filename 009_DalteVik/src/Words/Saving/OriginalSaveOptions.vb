' Saves in a given Aspose.Words format. The base options carry Doc as a placeholder format, while
' the real target lives in AsposeSaveFormat. When the format converts and the factory makes
' matching options, conversion uses those options; otherwise it falls back to Aspose's own
' CreateSaveOptions.
Imports DalteVik.Saving

Namespace Words.Saving
  Public Class OriginalSaveOptions
    Inherits SaveOptions

    Public Sub New(asposeSaveFormat As Aspose.Words.SaveFormat)
      ' The base is tagged Doc no matter what the argument is; only AsposeSaveFormat reflects the
      ' real target.
      MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Doc)

      _AsposeSaveFormat = asposeSaveFormat
    End Sub

    Friend ReadOnly Property AsposeSaveFormat As Aspose.Words.SaveFormat

    Protected Overrides Function ConvertSaveOptions() As Object
      Dim DalteVikSaveFormat As MELVANIA.Documents.Saving.SaveFormat
      Dim DalteVikSaveOptions As MELVANIA.Documents.Saving.ISaveOptions = Nothing

      ' Both steps must succeed; AndAlso skips the factory when the Aspose format has no MELVANIA
      ' equivalent.
      If (SaveFormatConverter.TryConvertFromWords(AsposeSaveFormat, DalteVikSaveFormat) AndAlso
        SaveOptionsFactory.TryCreate(DalteVikSaveFormat, DalteVikSaveOptions)) Then

        Return DalteVikSaveOptions.ConvertSaveOptions()
      Else
        Return Aspose.Words.Saving.SaveOptions.CreateSaveOptions(AsposeSaveFormat)
      End If
    End Function
  End Class
End Namespace
