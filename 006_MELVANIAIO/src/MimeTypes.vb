Namespace Global.MELVANIA.Documents.Mapping.FileTypes

    ''' <summary>
    ''' MIME type checks. Kept beside the IO types (not in MappingFileType) because some take an
    ''' <see cref="MELVANIA.IO.IFile"/>, and the IO part builds on MappingFileType.
    ''' </summary>
    Public NotInheritable Class MimeTypes

        Private Sub New()
        End Sub

        ''' <summary>
        ''' The MIME type of unknown binary content: the one FileType.None carries.
        ''' </summary>
        Public Shared ReadOnly Property [Default] As String
            Get
                Return CType(System.Attribute.GetCustomAttribute(GetType(FileType).GetField(NameOf(FileType.None)), GetType(FileTypeInfoAttribute)), FileTypeInfoAttribute).MimeType
            End Get
        End Property

        Public Shared Function IsDefault(mimeType As String) As Boolean
            Return String.Equals(mimeType, [Default], StringComparison.OrdinalIgnoreCase)
        End Function

        Public Shared Function IsPortableDocumentFormat(mimeType As String) As Boolean
            Return Not String.IsNullOrEmpty(mimeType) AndAlso Types.GetGenericTypeByMimeType(mimeType) = GenericType.Pdf
        End Function

        Public Shared Function IsPortableDocumentFormat(file As MELVANIA.IO.IFile) As Boolean
            Return file IsNot Nothing AndAlso IsPortableDocumentFormat(MELVANIA.IO.IFileExtensions.GetMimeType(file))
        End Function

        Public Shared Function IsImage(mimeType As String) As Boolean
            Return Not String.IsNullOrEmpty(mimeType) AndAlso Types.GetGenericTypeByMimeType(mimeType) = GenericType.Imaging
        End Function

        Public Shared Function IsImage(file As MELVANIA.IO.IFile) As Boolean
            Return file IsNot Nothing AndAlso IsImage(MELVANIA.IO.IFileExtensions.GetMimeType(file))
        End Function

        ''' <summary>
        ''' Whether the MIME type is an archive such as zip or rar.
        ''' </summary>
        Public Shared Function IsCompressed(mimeType As String) As Boolean
            Return Not String.IsNullOrEmpty(mimeType) AndAlso Types.GetGenericTypeByMimeType(mimeType) = GenericType.Archive
        End Function

    End Class

End Namespace
