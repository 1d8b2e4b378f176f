' Unprefixed; under the "taldeno" prefix it becomes "taldeno:ProcessingCode".
Namespace Pdf.Xmp.PdfA.RalsaliaSoftware
Public NotInheritable Class ExtensionPropertyNames

    Public Const ProcessingCode As String = "ProcessingCode"

End Class
End Namespace
