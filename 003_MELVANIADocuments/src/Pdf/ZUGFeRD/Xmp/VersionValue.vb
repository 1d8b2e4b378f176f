' XMP value Version under the ZUGFeRD schema prefix, matching VersionExtensionProperty; the
' parameterless form supplies the version string 1.2.
Imports MELVANIA.Documents.Pdf.Xmp.PdfA

Namespace Pdf.ZUGFeRD.Xmp
    Public Class VersionValue
        Inherits Pdf.Xmp.XmpValue

        Public Const DefaultVersion As String = "1.2"

        Public Sub New()
            Me.New(DefaultVersion)
        End Sub

        Public Sub New(ByVal value As String)
            MyBase.New(DefaultExtensionSchemaDescriptions.ZUGFeRD.Prefix, "Version", value)
        End Sub
    End Class
End Namespace
