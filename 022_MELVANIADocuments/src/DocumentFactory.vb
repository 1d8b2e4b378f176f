' Builds IDocument instances by resolving a MIME type to a document mapping and asking that
' mapping to create the document. Every entry point funnels into CreateDocumentByMimeType. The
' path overloads first derive the MIME type from the file name, and the IFile and IAttachment
' overloads read their MimeType property. Create variants return Nothing for an unmapped type and
' throw on a null file or attachment. Try variants report failure through the Boolean and return
' False for a null file or attachment instead of throwing.
Imports MELVANIA.IO
Imports MELVANIA.Documents.Mapping
Imports MELVANIA.Documents.Mapping.FileTypes

Public NotInheritable Class DocumentFactory

    ''' <summary>
    ''' Returns Nothing when no mapping matches the MIME type; the mapping it finds decides the
    ''' concrete document that is created.
    ''' </summary>
    Public Shared Function CreateDocumentByMimeType(mimeType As String) As IDocument
        Dim doc As IDocument = Nothing
        Dim mapping As IDocumentMapping = Nothing

        If DocumentMappingFactory.TryCreateDocumentMappingByMimeType(mimeType, mapping) Then
            doc = mapping.CreateDocument
        End If

        Return doc
    End Function

    Public Shared Function CreateDocumentByPath(path As String) As IDocument
        Dim mimeType As String = MELVANIA.Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False)
        Return CreateDocumentByMimeType(mimeType)
    End Function

    Public Shared Function CreateDocument(file As IFile) As IDocument
        If file Is Nothing Then Throw New ArgumentNullException(NameOf(file))
        Return CreateDocumentByMimeType(file.MimeType)
    End Function

    Public Shared Function CreateDocument(attachment As MELVANIA.Documents.IAttachment) As IDocument
        If attachment Is Nothing Then Throw New ArgumentNullException(NameOf(attachment))
        Return CreateDocumentByMimeType(attachment.MimeType)
    End Function

    ''' <summary>
    ''' On failure document is left untouched rather than set to Nothing, so callers should test the
    ''' return value before using it.
    ''' </summary>
    Public Shared Function TryCreateDocumentByMimeType(mimeType As String, ByRef document As IDocument) As Boolean
        Dim doc As IDocument = CreateDocumentByMimeType(mimeType)
        If doc IsNot Nothing Then
            document = doc
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function TryCreateDocumentByPath(path As String, ByRef document As IDocument) As Boolean
        Dim mimeType As String = MELVANIA.Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False)
        Return TryCreateDocumentByMimeType(mimeType, document)
    End Function

    Public Shared Function TryCreateDocument(file As IFile, ByRef document As IDocument) As Boolean
        If file Is Nothing Then Return False
        Return TryCreateDocumentByMimeType(file.MimeType, document)
    End Function

    Public Shared Function TryCreateDocument(attachment As MELVANIA.Documents.IAttachment, ByRef document As IDocument) As Boolean
        If attachment Is Nothing Then Return False
        Return TryCreateDocumentByMimeType(attachment.MimeType, document)
    End Function

End Class
