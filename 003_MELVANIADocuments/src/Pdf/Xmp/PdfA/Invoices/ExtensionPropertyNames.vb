' Unprefixed property names; IExtensionSchemaExtensions.GetName prepends the schema prefix and a
' colon to each.
Namespace Pdf.Xmp.PdfA.Invoices
Public NotInheritable Class ExtensionPropertyNames

    Public Const DocumentFileName As String = "DocumentFileName"

    Public Const DocumentType As String = "DocumentType"

    Public Const Version As String = "Version"

    Public Const ConformanceLevel As String = "ConformanceLevel"

End Class
End Namespace
