Imports System.Runtime.CompilerServices
Imports MELVANIA.Collections
Imports MELVANIA.Documents.Pdf.Xmp.PdfA.IExtensionSchemaDictionaryExtensions
Imports MELVANIA.Documents.Pdf.Xmp.PdfA

Namespace Pdf.Xmp.IMetadataDictionaryExtensions
Public Module IMetadataDictionaryExtensions

    ''' <summary>
    ''' Adds the specified <paramref name="xmpValue"/> to the specified <paramref name="metadataDictionary"/>.
    ''' </summary>
    <Extension()>
    Public Sub Add(metadataDictionary As IMetadataDictionary, xmpValue As IXmpValue)

        ' Keyed by the value's full Name.
        metadataDictionary.Add(xmpValue.Name, xmpValue)

    End Sub

    ''' <summary>
    ''' Adds the specified <paramref name="extensionField"/> to the specified <paramref name="metadataDictionary"/>.
    ''' </summary>
    <Extension()>
    Public Sub Add(metadataDictionary As IMetadataDictionary, extensionField As PdfA.IExtensionField)

        ' The Name is used unchanged as the key, so it must already carry its prefix for [Get] to
        ' find it.
        Dim prefixedName As String = extensionField.Name
        metadataDictionary.Add(prefixedName, extensionField)

    End Sub

    <Extension()>
    Public Function [Get](metadataDictionary As IMetadataDictionary, prefix As String, name As String) As IXmpName

        ' E.g. "taldeno" and "ProcessingCode" give the key "taldeno:ProcessingCode".
        Dim prefixedName As String = prefix & ":" & name
        Dim value As IXmpName = Nothing

        If metadataDictionary.TryGetValue(prefixedName, value) Then Return value

        Return Nothing

    End Function

    <Extension()>
    Public Function GetOrCreateExtensionSchema(metadataDictionary As IMetadataDictionary, extensionSchemaDescription As PdfA.IExtensionSchemaDescription) As PdfA.IExtensionSchema

        Return metadataDictionary.ExtensionSchemas.GetOrCreate(extensionSchemaDescription)

    End Function

    ''' <summary>
    ''' Removes the extension schema with the specified <paramref name="prefix"/> from the
    ''' specified <paramref name="pdfMetadata"/> object.
    ''' </summary>
    <Extension()>
    Public Function Remove(pdfMetadata As IDocumentMetadata, prefix As String, removeExistingEntries As Boolean) As Boolean

        ' ExtensionSchemas must implement IDictionary(Of String, IExtensionSchema) or the cast
        ' throws. With no schema under the prefix, values are left alone.
        If Not DirectCast(pdfMetadata.ExtensionSchemas, IDictionary(Of String, IExtensionSchema)).Remove(prefix) Then Return False

        'Check if we got to remove entries
        If Not removeExistingEntries Then Return True

        'Remove entries
        Dim keys = pdfMetadata.Values.Where(Function(x) x.Name IsNot Nothing AndAlso x.Name.StartsWith(prefix & ":", StringComparison.Ordinal)).Select(Function(x) x.Name).ToArray

        ' Keys were copied with ToArray, so removing entries does not change the sequence being
        ' iterated.
        For Each key In keys

            ' pdfMetadata must implement IDictionary(Of String, IXmpValue) or the cast throws.
            DirectCast(pdfMetadata, IDictionary(Of String, IXmpValue)).Remove(key)

        Next

        Return True

    End Function

End Module
End Namespace
