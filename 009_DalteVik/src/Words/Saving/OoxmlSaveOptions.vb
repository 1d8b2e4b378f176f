' Saves as Docx with ISO 29500:2008 Transitional compliance. Before the save, it sets the
' document's compatibility options for the highest Word version the library knows.
Imports DalteVik.Saving

Namespace Words.Saving
  Public Class OoxmlSaveOptions
    Inherits SaveOptions

    Public Sub New()
      MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Docx)
    End Sub

    Protected Overrides Function ConvertSaveOptions() As Object
      Return New Aspose.Words.Saving.OoxmlSaveOptions With {
          .Compliance = Aspose.Words.Saving.OoxmlCompliance.Iso29500_2008_Transitional
        }
    End Function

    Friend Overrides Sub PreSave(doc As Document)
      ' Max over all enum values picks the numerically largest MsWordVersion member, so the target
      ' follows whatever the referenced library defines.
      doc.GetInternalAsposeDocument.CompatibilityOptions.OptimizeFor(
        [Enum].GetValues(GetType(Aspose.Words.Settings.MsWordVersion)).
        Cast(Of Aspose.Words.Settings.MsWordVersion)().Max())
    End Sub
  End Class
End Namespace
