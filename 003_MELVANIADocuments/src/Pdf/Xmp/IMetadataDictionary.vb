' XMP metadata dictionary mapping string keys to XMP values, plus PDF/A extension schemas and an
' Add overload pairing a prefix with an extension.
Imports Ex = MELVANIA.Documents.Pdf.Xmp.PdfA

Namespace Pdf.Xmp

    Public Interface IMetadataDictionary
        Inherits IDictionary(Of String, IXmpValue), ICollection(Of KeyValuePair(Of String, IXmpValue))

        ReadOnly Property ExtensionSchemas As Ex.IExtensionSchemaDictionary

        Overloads Sub Add(prefix As String, extension As Ex.IExtension)

    End Interface

End Namespace
