' Protected constructors fix the value type to Text and the category to External; the shorter one
' starts with an empty value.
Namespace Pdf.Xmp.PdfA
Public Class ExternalTextExtensionPropertyBase
    Inherits ExtensionProperty

    Protected Sub New(name As String, description As String)

        Me.New(name, String.Empty, description)

    End Sub

    Protected Sub New(name As String, value As String, description As String)

        MyBase.New(name, value, PdfA.ValueType.Text, ExtensionCategory.External, description)

    End Sub

End Class
End Namespace
