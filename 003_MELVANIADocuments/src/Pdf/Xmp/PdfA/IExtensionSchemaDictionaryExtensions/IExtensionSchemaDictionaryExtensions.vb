Imports System.Runtime.CompilerServices

Namespace Pdf.Xmp.PdfA.IExtensionSchemaDictionaryExtensions
Public Module IExtensionSchemaDictionaryExtensions

    ''' <summary>
    '''     Gets the prefix for the corresponding namespace.
    ''' </summary>
    <Extension()>
    Public Function GetPrefix(documentMetadataItems As IExtensionSchemaDictionary, [namespace] As String) As String

        ' Null or empty input returns Nothing, the "not found" value.
        If String.IsNullOrEmpty([namespace]) Then Return Nothing

        ' The first match in enumeration order wins. Entries with no value or description are
        ' skipped.
        For Each item In documentMetadataItems

            Dim description = item.Value?.Description
            Dim itemNamespace = description?.Namespace

            If Not String.IsNullOrEmpty(itemNamespace) AndAlso String.Equals(itemNamespace, [namespace], StringComparison.OrdinalIgnoreCase) Then

                ' A Nothing prefix becomes an empty string, so a match is still distinguishable
                ' from "not found".
                Return If(description.Prefix, String.Empty)

            End If

        Next

        Return Nothing

    End Function

    ''' <summary>
    '''     Tries to get the prefix for the corresponding namespace.
    ''' </summary>
    <Extension()>
    Public Function TryGetPrefix(documentMetadataItems As IExtensionSchemaDictionary, [namespace] As String, ByRef result As String) As Boolean

        Dim prefix = GetPrefix(documentMetadataItems, [namespace])

        ' Nothing converts to False, and result is left unchanged.
        If prefix Is Nothing Then Return Nothing

        ' An empty prefix counts as found.
        result = prefix

        Return True

    End Function

    ''' <summary>
    '''     Gets the namespace for the corresponding prefix.
    ''' </summary>
    <Extension()>
    Public Function GetNamespace(documentMetadataItems As IExtensionSchemaDictionary, prefix As String) As String

        ' Null or empty input returns Nothing.
        If String.IsNullOrEmpty(prefix) Then Return Nothing

        For Each item In documentMetadataItems

            Dim description = item.Value?.Description
            Dim itemPrefix = description?.Prefix

            If Not String.IsNullOrEmpty(itemPrefix) AndAlso String.Equals(itemPrefix, prefix, StringComparison.OrdinalIgnoreCase) Then

                ' A Nothing namespace becomes an empty string to keep a match distinct from
                ' Nothing.
                Return If(description.Namespace, String.Empty)

            End If

        Next

        Return Nothing

    End Function

    ''' <summary>
    '''     Tries to get the namespace for the corresponding prefix.
    ''' </summary>
    <Extension()>
    Public Function TryGetNamespace(documentMetadataItems As IExtensionSchemaDictionary, prefix As String, ByRef result As String) As Boolean

        Dim [namespace] = GetNamespace(documentMetadataItems, prefix)

        ' Nothing converts to False, and result is left unchanged.
        If [namespace] Is Nothing Then Return Nothing

        result = [namespace]

        Return True

    End Function

    ''' <summary>
    '''     Registers the specified <paramref name="namespace" /> and <paramref name="prefix" />
    '''     with the specified <paramref name="documentMetadataItems" />.
    ''' </summary>
    <Extension()>
    Public Sub RegisterNamespace(documentMetadataItems As IExtensionSchemaDictionary, prefix As String, [namespace] As String)

        ' Description stays Nothing here.
        Dim extensionSchemaDescription As New ExtensionSchemaDescription(prefix, [namespace])
        documentMetadataItems.RegisterNamespace(extensionSchemaDescription)

    End Sub

    ''' <summary>
    '''     Registers the specified <paramref name="namespace" /> and <paramref name="prefix" />
    '''     with the specified <paramref name="documentMetadataItems" />.
    ''' </summary>
    <Extension()>
    Public Sub RegisterNamespace(documentMetadataItems As IExtensionSchemaDictionary, prefix As String, [namespace] As String, description As String)

        Dim extensionSchemaDescription As New ExtensionSchemaDescription(prefix, [namespace], description)
        documentMetadataItems.RegisterNamespace(extensionSchemaDescription)

    End Sub

    ''' <summary>
    ''' Gets or creates an extension schema with the specified extension schema description.
    ''' </summary>
    <Extension()>
    Public Function GetOrCreate(documentMetadataItems As IExtensionSchemaDictionary, extensionSchemaDescription As IExtensionSchemaDescription) As IExtensionSchema

        ' Lookup is by prefix only. An existing schema with that prefix is returned even if its
        ' namespace or description differs.
        Dim extensionSchema As IExtensionSchema = Nothing

        'Try to get the related extension schema
        If documentMetadataItems.TryGetValue(extensionSchemaDescription.Prefix, extensionSchema) Then Return extensionSchema

        'Does not yet exist -> Instantiate new extension schema and add it
        Dim extensionSchemaDescritpionEqualityComparer As New IExtensionSchemaDescriptionEqualityComparer

        ' Requires a full match on prefix, namespace and description. Otherwise the generic schema
        ' is used.
        If extensionSchemaDescritpionEqualityComparer.Equals(extensionSchemaDescription, DefaultExtensionSchemaDescriptions.RalsaliaSoftware) Then

            extensionSchema = New MELVANIA.Documents.Pdf.Xmp.PdfA.RalsaliaSoftware.ExtensionSchema()

        ElseIf extensionSchemaDescritpionEqualityComparer.Equals(extensionSchemaDescription, DefaultExtensionSchemaDescriptions.ZUGFeRD) Then

            extensionSchema = New MELVANIA.Documents.Pdf.ZUGFeRD.Xmp.PdfA.ExtensionSchema()

        Else

            extensionSchema = New ExtensionSchema(extensionSchemaDescription)

        End If

        documentMetadataItems.Add(extensionSchema)

        Return extensionSchema

    End Function

End Module
End Namespace
