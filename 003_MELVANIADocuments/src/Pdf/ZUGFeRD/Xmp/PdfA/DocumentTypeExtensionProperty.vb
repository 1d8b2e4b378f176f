' Extension-schema property DocumentType; the parameterless form leaves the value empty.
Namespace Pdf.ZUGFeRD.Xmp.PdfA
    Public Class DocumentTypeExtensionProperty
        Inherits ExtensionPropertyBase

        Public Sub New()
            Me.New(String.Empty)
        End Sub

        Public Sub New(ByVal documentType As String)
            MyBase.New("DocumentType", documentType, "INVOICE")
        End Sub
    End Class
End Namespace
