' Adds optional text recognition to the PDF exporter: after the base class saves each processed
' file, the shared OCR step from Merge.Pdf runs on it when UseTextRecognition is set. The
' non-generic Pdf fixes the item type to ExporterItem.
Namespace Export
Public Class Pdf
    Inherits Pdf(Of DalteVik.Pdf.ExporterItem)
End Class

Public Class Pdf(Of T As DalteVik.Pdf.ExporterItem)
    Inherits DalteVik.Pdf.Exporter(Of T)

    Public Property UseTextRecognition As Boolean

    Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub SaveProcessedFile(ByVal item As T, ByVal pdf As DalteVik.Pdf.Document)
        MyBase.SaveProcessedFile(item, pdf)
        If UseTextRecognition Then
            MELVANIA.Documents.Merge.Pdf(Of DalteVik.Pdf.MergerItem).SaveProcessedFileWithOcr(DirectCast(CObj(item), DalteVik.Pdf.MergerItem), pdf)
        End If
    End Sub

End Class
End Namespace
