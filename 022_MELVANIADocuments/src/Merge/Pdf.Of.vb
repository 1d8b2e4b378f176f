' Non-generic PDF merger that fixes the item type to MergerItem and forwards both constructors
' unchanged.
Namespace Merge
Public Class Pdf
    Inherits Pdf(Of DalteVik.Pdf.MergerItem)

    Sub New()
        MyBase.New()
    End Sub

    Sub New(saveOptions As MELVANIA.Documents.Saving.IPdfSaveOptions)
        MyBase.New(saveOptions)
    End Sub

End Class
End Namespace
