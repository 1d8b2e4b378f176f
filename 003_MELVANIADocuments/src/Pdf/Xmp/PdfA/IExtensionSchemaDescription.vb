Namespace Pdf.Xmp.PdfA

    ''' <summary>
    ''' Identifies a schema by Prefix and Namespace; ExtensionSchema receives one at construction.
    ''' </summary>
    Public Interface IExtensionSchemaDescription

        ReadOnly Property Prefix As String

        ReadOnly Property [Namespace] As String

        ReadOnly Property Description As String

    End Interface

End Namespace
