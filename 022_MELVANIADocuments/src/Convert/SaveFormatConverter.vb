' Turns a path, MIME type or FileType into a GenericType through Types and then into a SaveFormat,
' so every entry point shares one mapping.
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.Documents.Saving

Namespace Convert
Public Class SaveFormatConverter
    Public Shared Function ConvertFromPath(ByVal path As String) As SaveFormat
        Return ConvertFromGenericType(Types.GetGenericTypeByFilePath(path))
    End Function

    Public Shared Function ConvertFromMimeType(ByVal mimeType As String) As SaveFormat
        Return ConvertFromGenericType(Types.GetGenericTypeByMimeType(mimeType))
    End Function

    Public Shared Function ConvertFromFileType(ByVal fileType As FileType) As SaveFormat
        Return ConvertFromGenericType(Types.GetGenericType(fileType))
    End Function

    ''' <summary>
    ''' Only Text, Rtf and Pdf are mapped. Any other generic type falls out of the Select and
    ''' returns the default SaveFormat value without raising an error.
    ''' </summary>
    Public Shared Function ConvertFromGenericType(ByVal genericType As GenericType) As SaveFormat
        Select Case genericType
            Case MELVANIA.Documents.Mapping.FileTypes.GenericType.Text
                Return Documents.Saving.SaveFormat.Text
            Case MELVANIA.Documents.Mapping.FileTypes.GenericType.Rtf
                Return Documents.Saving.SaveFormat.Rtf
            Case MELVANIA.Documents.Mapping.FileTypes.GenericType.Pdf
                Return Documents.Saving.SaveFormat.Pdf
        End Select
    End Function
End Class
End Namespace
