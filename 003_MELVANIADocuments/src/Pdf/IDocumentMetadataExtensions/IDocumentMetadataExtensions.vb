' Extension methods that add XMP values to document metadata and keep the prefix-to-namespace
' registry of its extension schemas consistent. Every public Add ends in the private Add. The
' private Add registers an unknown namespace under the given prefix, rejects a namespace already
' tied to another prefix, and then stores the value under its full name. GetPrefix and
' GetNamespace search the registered schema descriptions case-insensitively, and the Try variants
' wrap them.
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.Xmp
Imports MELVANIA.Documents.Pdf.Xmp.IXmpNameExtensions
Imports MELVANIA.Documents.Pdf.Xmp.PdfA
Imports MELVANIA.Documents.Pdf.Xmp.PdfA.IExtensionSchemaDictionaryExtensions
Imports System.Runtime.CompilerServices

Namespace Pdf.IDocumentMetadataExtensions
    Public Module IDocumentMetadataExtensions

        <Extension>
        Public Sub Add(pdfDocumentMetadata As IDocumentMetadata, ByVal prefix As String, ByVal name As String, ByVal value As Object)
            Dim newValue As IXmpValue = New XmpValue(prefix, name, value)
            ' The namespace comes from the schema entry already held for prefix; to introduce a
            ' new namespace, use the overload that takes one.
            Dim [namespace] = pdfDocumentMetadata.ExtensionSchemas.GetNamespace(prefix)

            pdfDocumentMetadata.Add(prefix, newValue, [namespace])
        End Sub

        <Extension>
        Public Sub Add(pdfDocumentMetadata As IDocumentMetadata, ByVal prefix As String, ByVal name As String, ByVal value As Object, ByVal [namespace] As String)
            Dim newValue As IXmpValue = New XmpValue(prefix, name, value)
            pdfDocumentMetadata.Add(prefix, newValue, [namespace])
        End Sub

        <Extension>
        Public Sub Add(pdfDocumentMetadata As IDocumentMetadata, ByVal xmpValue As IXmpValue, ByVal [namespace] As String)
            pdfDocumentMetadata.Add(xmpValue.GetPrefix, xmpValue, [namespace])
        End Sub

        <Extension>
        Private Sub Add(pdfDocumentMetadata As IDocumentMetadata, ByVal prefix As String, ByVal xmpValue As IXmpValue, ByVal [namespace] As String)
            ' Lookup is by namespace first: an unknown namespace is registered under prefix, and a
            ' known one must already belong to exactly this prefix.
            Dim existingPrefix = pdfDocumentMetadata.ExtensionSchemas.GetPrefix([namespace])

            If String.IsNullOrWhiteSpace(existingPrefix) Then
                ' A blank namespace cannot be registered, so the call fails before anything is
                ' stored.
                If String.IsNullOrWhiteSpace([namespace]) Then Throw New ArgumentException("Namespace of Metadata must not be empty!", NameOf([namespace]))

                'register new namespace
                pdfDocumentMetadata.ExtensionSchemas.RegisterNamespace(prefix, [namespace])
            ElseIf Not String.Equals(prefix, existingPrefix, StringComparison.Ordinal) Then
                ' The prefix check is ordinal and case-sensitive: if the namespace is held by
                ' "ns", adding under "NS" throws, although GetPrefix and GetNamespace match
                ' case-insensitively.
                Throw New ArgumentException(String.Format("The namespace '{0}' is already in use by prefix {1}.", [namespace], existingPrefix), NameOf(prefix))
            End If

            'Add node
            DirectCast(pdfDocumentMetadata, IDictionary(Of String, IXmpValue)).Add(xmpValue.Name, xmpValue)
        End Sub

        <Extension>
        Public Function GetPrefix(pdfDocumentMetadata As IDocumentMetadata, ByVal [namespace] As String) As String
            ' An empty or Nothing namespace never matches; Nothing means not found, while a match
            ' whose description has no prefix yields an empty string.
            If String.IsNullOrEmpty([namespace]) Then Return Nothing

            ' Schema entries without a description are skipped, and the first case-insensitive
            ' match wins.
            For Each x In pdfDocumentMetadata.ExtensionSchemas
                Dim schemaDescription = x.Value?.Description
                Dim schemaNamespace = schemaDescription?.Namespace

                If Not String.IsNullOrEmpty(schemaNamespace) AndAlso String.Equals(schemaNamespace, [namespace], StringComparison.OrdinalIgnoreCase) Then
                    Return If(schemaDescription.Prefix, String.Empty)
                End If
            Next

            Return Nothing
        End Function

        <Extension>
        Public Function TryGetPrefix(pdfDocumentMetadata As IDocumentMetadata, ByVal [namespace] As String, ByRef result As String) As Boolean
            Dim foundPrefix = pdfDocumentMetadata.GetPrefix([namespace])

            If foundPrefix IsNot Nothing Then
                result = foundPrefix
                Return True
            End If

            Return False
        End Function

        <Extension>
        Public Function GetNamespace(pdfDocumentMetadata As IDocumentMetadata, ByVal prefix As String) As String
            ' Mirrors GetPrefix with the roles swapped: an empty prefix never matches, and the
            ' first case-insensitive prefix match returns its namespace or an empty string.
            If String.IsNullOrEmpty(prefix) Then Return Nothing

            For Each x In pdfDocumentMetadata.ExtensionSchemas
                Dim schemaDescription = x.Value?.Description
                Dim schemaPrefix = schemaDescription?.Prefix

                If Not String.IsNullOrEmpty(schemaPrefix) AndAlso String.Equals(schemaPrefix, prefix, StringComparison.OrdinalIgnoreCase) Then
                    Return If(schemaDescription.Namespace, String.Empty)
                End If
            Next

            Return Nothing
        End Function

        <Extension>
        Public Function TryGetNamespace(pdfDocumentMetadata As IDocumentMetadata, ByVal prefix As String, ByRef result As String) As Boolean
            ' Same contract as TryGetPrefix: result changes only on success.
            Dim foundNamespace = pdfDocumentMetadata.GetNamespace(prefix)

            If foundNamespace IsNot Nothing Then
                result = foundNamespace
                Return True
            End If

            Return False
        End Function

        <Extension>
        Public Sub RegisterNamespace(documentMetadataItems As IExtensionSchemaDictionary, ByVal prefix As String, ByVal [namespace] As String)
            ' Both overloads wrap the pair, with or without a description text, in an
            ' ExtensionSchemaDescription and let the dictionary register it.
            Dim propertyDescription = New ExtensionSchemaDescription(prefix, [namespace])

            documentMetadataItems.RegisterNamespace(propertyDescription)
        End Sub

        <Extension>
        Public Sub RegisterNamespace(documentMetadataItems As IExtensionSchemaDictionary, ByVal prefix As String, ByVal [namespace] As String, ByVal description As String)
            Dim propertyDescription = New ExtensionSchemaDescription(prefix, [namespace], description)

            documentMetadataItems.RegisterNamespace(propertyDescription)
        End Sub

    End Module
End Namespace
