' XMP value DocumentType under the ZUGFeRD schema prefix, matching DocumentTypeExtensionProperty;
' the parameterless form uses INVOICE.
Imports MELVANIA.Documents.Pdf.Xmp.PdfA

Namespace Pdf.ZUGFeRD.Xmp
    Public Class DocumentTypeValue
        Inherits Pdf.Xmp.XmpValue

        Public Const DefaultDocumentType As String = "INVOICE"

        Public Sub New()
            Me.New(DefaultDocumentType)
        End Sub

        Public Sub New(ByVal value As String)
            MyBase.New(DefaultExtensionSchemaDescriptions.ZUGFeRD.Prefix, "DocumentType", value)
        End Sub
    End Class
End Namespace
