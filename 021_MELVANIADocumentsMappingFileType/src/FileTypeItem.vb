''' <summary>
''' One file type of the <see cref="Types"/> library: its generic type, extension (with the leading
''' dot) and MIME types.
''' </summary>
Public Class FileTypeItem

    ''' <summary>
    ''' The item returned when nothing matches: FileType.None with the (empty) extension of its
    ''' FileTypeInfo and no MIME types, so callers fall back as for an extension the detector does
    ''' not know.
    ''' </summary>
    Public Shared ReadOnly None As FileTypeItem = CreateNone()

    Public Sub New(fileType As FileType, genericType As GenericType, extension As String, mimeTypes As IEnumerable(Of String))
        Me.FileType = fileType
        Me.GenericType = genericType
        Me.Extension = extension
        Me.MimeTypes = If(mimeTypes Is Nothing, Nothing, mimeTypes.ToList.AsReadOnly)
    End Sub

    Public ReadOnly Property FileType As FileType

    Public ReadOnly Property GenericType As GenericType

    Public ReadOnly Property Extension As String

    ''' <summary>
    ''' Nothing when the MIME type detector knows no type for the extension.
    ''' </summary>
    Public ReadOnly Property MimeTypes As IEnumerable(Of String)

    Private Shared Function CreateNone() As FileTypeItem
        Dim info = CType(System.Attribute.GetCustomAttribute(GetType(FileType).GetField(NameOf(FileType.None)), GetType(FileTypeInfoAttribute)), FileTypeInfoAttribute)
        Return New FileTypeItem(FileType.None, GenericType.None, info.Extension, Nothing)
    End Function

    Public Overrides Function ToString() As String
        Return String.Concat(GenericType.ToString, ": ", Extension, " ", If(MimeTypes Is Nothing, String.Empty, String.Join(", ", MimeTypes)))
    End Function

End Class
