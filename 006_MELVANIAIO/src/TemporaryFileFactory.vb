Imports System.IO
Imports System.Threading

''' <summary>
''' <see cref="MemoryFileFactory"/> is useful in situations when you want to make somewhat of a temporary disk file, however the object you create is not actually a disk file, rather it is a file shell - a MimeType and Path string that either points to a future location or potentially a non-existant path.
''' </summary>
''' <remarks>
''' Whereas <see cref="BinaryFileFactory"/>.Create(file as String) creates a new File and Stream oject, our FileShell factory simply creates an in-memory entity that points to some path string.
''' </remarks>
Public Class TemporaryFileFactory
    Implements IFileFactory

    ''' <summary>
    ''' The tuple carries no path, so a file made by this overload always has an empty Path.
    ''' </summary>
    Public Function Create(stream As (Stream As Stream, MimeType As String)) As IFile Implements IFileFactory.Create
        Return New MemoryFile(stream.MimeType, String.Empty, stream.Stream)
    End Function

    Public Function Create(stream As Stream, mimeType As String, path As String) As IFile Implements IFileFactory.Create
        Return New MemoryFile(mimeType, path, stream)
    End Function

    ''' <summary>
    ''' No asynchronous work is done: the task is already complete when returned, and the token is
    ''' never checked.
    ''' </summary>
    Public Function CreateAsync(stream As Stream, mimeType As String, path As String, cancellationToken As CancellationToken) As Task(Of IFile) Implements IFileFactory.CreateAsync
        Return Task.FromResult(Create(stream, mimeType, path))
    End Function

End Class
