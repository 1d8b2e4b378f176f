Imports System.Runtime.CompilerServices

Namespace StreamExtensions

    Public Module StreamExtensions

        ''' <summary>
        ''' The path of the file a stream reads: a <see cref="System.IO.FileStream"/>'s name or an
        ''' <see cref="IPathProvider"/>'s path. Throws when the stream has none.
        ''' </summary>
        <Extension>
        Public Function GetPath(stream As System.IO.Stream) As String
            Dim path As String = Nothing
            If TryGetPath(stream, path) Then Return path
            Throw New EmptyPathException
        End Function

        <Extension>
        Public Function TryGetPath(stream As System.IO.Stream, ByRef path As String) As Boolean
            Dim result As String = Nothing
            Dim fileStream = TryCast(stream, System.IO.FileStream)
            If fileStream IsNot Nothing Then
                result = fileStream.Name
            Else
                result = TryCast(stream, IPathProvider)?.Path
            End If
            If String.IsNullOrEmpty(result) Then Return False
            path = result
            Return True
        End Function

        <Extension>
        Public Function GetMimeType(stream As System.IO.Stream) As String
            Return IO.Stream.GetMimeType(stream)
        End Function

    End Module

End Namespace

Namespace IFileExtensions

    Public Module IFileExtensions

        <Extension>
        Public Function GetPath(file As IFile) As String
            Return IO.File.GetPath(file)
        End Function

        <Extension>
        Public Function TryGetPath(file As IFile, ByRef path As String) As Boolean
            Dim result = IO.File.GetPath(file)
            If String.IsNullOrEmpty(result) Then Return False
            path = result
            Return True
        End Function

        ''' <summary>
        ''' The file's MIME type, or else the one of its path, or else application/octet-stream.
        ''' </summary>
        <Extension>
        Public Function GetMimeType(file As IFile) As String
            If Not String.IsNullOrEmpty(file.MimeType) Then Return file.MimeType
            Dim path = IO.File.GetPath(file)
            If Not String.IsNullOrEmpty(path) Then Return Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(path, True)
            Return "application/octet-stream"
        End Function

        ''' <summary>
        ''' True when the file has a stream or a path to an existing file (what File.ThrowIfFileIsInvalid demands).
        ''' </summary>
        <Extension>
        Public Function IsValid(file As IFile) As Boolean
            Return file IsNot Nothing AndAlso (file.Stream IsNot Nothing OrElse System.IO.File.Exists(file.Path))
        End Function

    End Module

End Namespace
