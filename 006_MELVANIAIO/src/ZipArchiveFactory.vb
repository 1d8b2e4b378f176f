Imports System.IO
Imports System.IO.Compression

Public NotInheritable Class ZipArchiveFactory

    ''' <summary>
    ''' The class only exposes Shared members, so no instance can be created.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Extracts the entries of given zip file into a <see cref="ZipArchive"/>-object.
    ''' </summary>
    ''' <param name="path">The path to the zip file.</param>
    ''' <returns>The zip archive with uncompressed entries. Closing the stream is within the responsibility of the consumer.</returns>
    Public Shared Function Read(path As String) As ZipArchive
        ' The archive is created without leaveOpen, so disposing it closes the file stream
        ' opened here.
        Dim fileStream As System.IO.Stream = File.ReadFile(path, FileShare.ReadWrite)
        Try
            Return Read(fileStream)
        Catch
            fileStream.Dispose()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Extracts the entries of given zip stream into a <see cref="ZipArchive"/>-object.
    ''' </summary>
    ''' <param name="stream">The stream containing the zip file.</param>
    ''' <returns>The zip archive with uncompressed entries. Closing the stream is within the responsibility of the consumer.</returns>
    Public Shared Function Read(stream As System.IO.Stream) As ZipArchive
        ' Without leaveOpen, disposing the archive also closes the stream. A non-seekable
        ' stream is buffered into memory in Read mode.
        Return New ZipArchive(stream, ZipArchiveMode.Read)
    End Function

    ''' <summary>
    ''' Reads the uncompressed contents of the given zip stream into the .NET representation <see cref="ZipArchive"/>.
    ''' Leaves open the stream.
    ''' </summary>
    ''' <param name="stream">The stream containing the zip file.</param>
    ''' <returns>The zip archive with uncompressed entries. Closing the stream is within the responsibility of the consumer. Closing the returned archive leaves the stream open.</returns>
    Public Shared Function ReadUnbound(stream As System.IO.Stream) As ZipArchive
        ' Entries can be read but not created or modified in Read mode.
        Return New ZipArchive(stream, ZipArchiveMode.Read, True)
    End Function

    ''' <summary>
    ''' Creates a new <see cref="ZipArchive"/> in <see cref="ZipArchiveMode.Create"/> mode in the given <paramref name="stream"/>.
    ''' </summary>
    ''' <returns>The zip archive with the given mode. Closing the stream is within the responsibility of the consumer. Closing the returned archive leaves the stream open.</returns>
    Public Shared Function CreateUnbound(stream As System.IO.Stream) As ZipArchive
        ' Create mode needs a writable stream. Entries cannot be listed or read back, and each
        ' new entry must be closed before the next one is created.
        Return New ZipArchive(stream, ZipArchiveMode.Create, True)
    End Function

End Class
