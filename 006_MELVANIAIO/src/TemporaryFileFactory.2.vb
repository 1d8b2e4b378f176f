' Builds TemporaryFile objects on fresh temp paths. The file extension comes from a MIME type, a
' file type, a path or an extension. Every shared creator goes through CreateCore(extension,
' mimeType). Create and CreateAsync also copy an IFile's content to the temp path. The
' IFileFactory instance methods wrap a raw stream in a File and hand it to those shared methods.
Imports MELVANIA.Documents.Mapping.FileTypes
Imports System.Threading

Public Class TemporaryFileFactory

    Implements IFileFactory

    Public Function Create(stream As System.IO.Stream, mimeType As String, path As String) As IFile Implements IFileFactory.Create
        Using file As New File(stream, mimeType, path)
            ' Returning inside Using still disposes the wrapper File, but only after Create has
            ' written its content to the temp path.
            Return Create(file)
        End Using
    End Function

    Public Shared Function CreateByMimeType(mimeType As String) As TemporaryFile
        Return CreateCore(Types.GetExtensionByMimeType(mimeType), mimeType)
    End Function

    Public Shared Function CreateByFileType(fileType As FileType) As TemporaryFile
        Dim typeItem As FileTypeItem = Types.GetFileTypeItem(fileType)
        ' Takes the first MIME type listed for the type, or Nothing if it lists none.
        Return CreateCore(typeItem.Extension, typeItem.MimeTypes.FirstOrDefault())
    End Function

    Public Shared Function CreateByPath(path As String) As TemporaryFile
        ' GetExtension keeps the leading dot, so "C:\in\report.pdf" gives ".pdf". A path without
        ' an extension gives an empty string.
        Return CreateByExtension(System.IO.Path.GetExtension(path))
    End Function

    Public Shared Function CreateByExtension(extension As String) As TemporaryFile
        Return CreateCore(extension, Types.GetMimeTypeByExtension(extension))
    End Function

    Friend Shared Function CreateCore(extension As String, mimeType As String) As TemporaryFile
        ' The path is passed as a function, so TemporaryFile decides when a temp path is
        ' generated. Nothing is created on disk here.
        Return New TemporaryFile(Function() Path.GetTempFilePath(extension), mimeType)
    End Function

    Private Shared Function CreateCore(file As IFile) As TemporaryFile
        If file Is Nothing Then Throw New ArgumentNullException(NameOf(file))

        Dim path As String = IO.File.GetPath(file)
        ' The source path's extension wins over the MIME type: "data.csv" gives ".csv" whatever
        ' MIME type is set. The MIME type is mapped to an extension only when the file has no path
        ' at all. A path without an extension yields an empty extension.
        Return CreateCore(If(String.IsNullOrEmpty(path), Types.GetExtensionByMimeType(file.MimeType), System.IO.Path.GetExtension(path)), file.MimeType)
    End Function

    Public Shared Function Create(file As IFile) As TemporaryFile
        Dim tmpFile As TemporaryFile = CreateCore(file)
        ' The temp path is chosen before any content is written, and the copy runs synchronously.
        IO.File.Write(file, tmpFile.Path)
        Return tmpFile
    End Function

    Public Shared Async Function CreateAsync(file As IFile) As Task(Of TemporaryFile)
        Return Await CreateAsync(file, CancellationToken.None)
    End Function

    Public Shared Async Function CreateAsync(file As IFile, ct As CancellationToken) As Task(Of TemporaryFile)
        Dim tmpFile As TemporaryFile = CreateCore(file)
        ' The token reaches only the write. Choosing the temp path is synchronous and cannot be
        ' cancelled.
        Await IO.File.WriteAsync(file, tmpFile.Path, ct)
        Return tmpFile
    End Function

    Public Async Function CreateAsync(stream As System.IO.Stream, mimeType As String, path As String, cancellationToken As CancellationToken) As Task(Of IFile) Implements IFileFactory.CreateAsync
        Using file As New File(stream, mimeType, path)
            ' The await sits inside Using, so the wrapper File stays undisposed until the
            ' asynchronous write has finished.
            Return Await CreateAsync(file, cancellationToken)
        End Using
    End Function

End Class
