' XMP value DocumentFileName under the ZUGFeRD schema prefix, matching
' DocumentFileNameExtensionProperty; the parameterless form uses xrechnung.xml.
Imports MELVANIA.Documents.Pdf.Xmp.PdfA

Namespace Pdf.ZUGFeRD.Xmp
    Public Class DocumentNameValue
        Inherits Pdf.Xmp.XmpValue

        Public Const DefaultFileName As String = "xrechnung.xml"

        Public Sub New()
            Me.New(DefaultFileName)
        End Sub

        Public Sub New(ByVal value As String)
            MyBase.New(DefaultExtensionSchemaDescriptions.ZUGFeRD.Prefix, "DocumentFileName", value)
        End Sub
    End Class
End Namespace
