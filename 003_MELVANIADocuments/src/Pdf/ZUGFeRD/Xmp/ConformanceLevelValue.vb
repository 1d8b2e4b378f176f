' XMP value ConformanceLevel under the ZUGFeRD schema prefix, matching
' ConformanceLevelExtensionProperty; the parameterless form uses XRECHNUNG.
Imports MELVANIA.Documents.Pdf.Xmp.PdfA

Namespace Pdf.ZUGFeRD.Xmp
    Public Class ConformanceLevelValue
        Inherits Pdf.Xmp.XmpValue

        Public Const DefaultVersion As String = "XRECHNUNG"

        Public Sub New()
            Me.New(DefaultVersion)
        End Sub

        Public Sub New(ByVal value As String)
            MyBase.New(DefaultExtensionSchemaDescriptions.ZUGFeRD.Prefix, "ConformanceLevel", value)
        End Sub
    End Class
End Namespace
