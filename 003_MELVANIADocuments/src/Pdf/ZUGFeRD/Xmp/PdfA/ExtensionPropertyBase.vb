' Common base for the ZUGFeRD extension properties; it passes name, value and description
' unchanged to ExternalTextExtensionPropertyBase.
Imports MELVANIA.Documents.Pdf.Xmp.PdfA

Namespace Pdf.ZUGFeRD.Xmp.PdfA
    Public MustInherit Class ExtensionPropertyBase
        Inherits ExternalTextExtensionPropertyBase

        Protected Sub New(ByVal name As String, ByVal value As String, ByVal description As String)
            MyBase.New(name, value, description)
        End Sub
    End Class
End Namespace
