Imports System.Runtime.CompilerServices

Namespace Pdf.Xmp.PdfA.IExtensionSchemaExtensions
Public Module IExtensionSchemaExtensions

    ''' <summary>
    '''     Gets the name of a property defined in the specified <paramref name="extensionSchema" />.
    '''     The specified <paramref name="nameWithoutPrefix" /> is prefixed with the <see cref="IExtensionSchemaDescription.Prefix" />
    '''     to get the full name.
    ''' </summary>
    ''' <param name="nameWithoutPrefix">The name of the property.</param>
    <Extension()>
    Public Function GetName(extensionSchema As IExtensionSchema, nameWithoutPrefix As String) As String

        ' E.g. prefix "taldeno" and "ProcessingCode" give "taldeno:ProcessingCode". A Nothing prefix
        ' yields ":ProcessingCode".
        Return extensionSchema.Description.Prefix & ":" & nameWithoutPrefix

    End Function

End Module
End Namespace
