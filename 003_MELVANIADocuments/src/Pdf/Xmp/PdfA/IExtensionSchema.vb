Imports System.Collections.Generic

Namespace Pdf.Xmp.PdfA

    ''' <summary>
    ''' A schema is itself a collection of extensions, so it is enumerated and added to directly.
    ''' </summary>
    Public Interface IExtensionSchema
        Inherits ICollection(Of IExtension)

        ReadOnly Property Description As IExtensionSchemaDescription

        Function GetProperty(name As String) As IExtensionProperty

    End Interface

End Namespace
