Imports System.Threading

''' <summary>
''' Makes an <see cref="IFile"/> that refers to the given stream and path without copying them; the
''' caller keeps ownership of the stream.
''' </summary>
Public Class FileReferenceFactory
    Implements IFileFactory

    Public Function Create(stream As System.IO.Stream, mimeType As String, path As String) As IFile Implements IFileFactory.Create
        Return New File(stream, mimeType, path)
    End Function

    Public Function CreateAsync(stream As System.IO.Stream, mimeType As String, path As String, cancellationToken As CancellationToken) As Task(Of IFile) Implements IFileFactory.CreateAsync
        Return Task.FromResult(Create(stream, mimeType, path))
    End Function

End Class
