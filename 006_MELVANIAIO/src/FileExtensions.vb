' Adds a TryGetRendition extension that looks for a version of a file in a requested MIME type,
' deferring to IRenditionFile when the file implements it.
Imports MELVANIA.IO.Extensions
Imports MELVANIA.IO.Interfaces

Public Module FileExtensions

#Region "TryGetRendition"

    <Extension> Public Function TryGetRendition(ByVal file As IFile,
                                    ByVal mimeType As String,
                                    ByRef result As IFile) As Boolean
        If file Is Nothing OrElse
           String.IsNullOrEmpty(mimeType) Then
            Return False
        End If

        Dim renditionFile As IRenditionFile = TryCast(file, IRenditionFile)

        If renditionFile IsNot Nothing Then
            Return renditionFile.TryGetRendition(mimeType, result)
        ElseIf String.Equals(file.MimeType, mimeType, System.StringComparison.OrdinalIgnoreCase) Then
            result = file

            Return True
        Else
            Return False
        End If
    End Function

#End Region

End Module
