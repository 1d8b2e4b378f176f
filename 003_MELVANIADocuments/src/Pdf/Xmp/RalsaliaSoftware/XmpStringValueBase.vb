Namespace Pdf.Xmp.RalsaliaSoftware
Public MustInherit Class XmpStringValueBase
    Inherits XmpValue

    Public Sub New(nameWithoutPrefix As String, value As String)

        ' Every subclass uses the RalsaliaSoftware schema prefix.
        MyBase.New(PdfA.DefaultExtensionSchemaDescriptions.RalsaliaSoftware.Prefix, nameWithoutPrefix, value)

    End Sub

End Class
End Namespace
