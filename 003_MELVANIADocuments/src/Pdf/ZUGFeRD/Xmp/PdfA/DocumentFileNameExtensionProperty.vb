' Extension-schema property DocumentFileName, described as the embedded XML invoice file name; its
' value is empty by default.
Namespace Pdf.ZUGFeRD.Xmp.PdfA
    Public Class DocumentFileNameExtensionProperty
        Inherits ExtensionPropertyBase

        Public Sub New()
            Me.New(String.Empty)
        End Sub

        Public Sub New(ByVal fileName As String)
            MyBase.New("DocumentFileName", fileName, "Name of the embedded XML invoice file")
        End Sub
    End Class
End Namespace
