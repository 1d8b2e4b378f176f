Imports System.IO.Compression

''' <summary>
''' Wrapper for a <see cref="System.IO.Compression.ZipArchive"/>.
''' </summary>
Public Class ZipArchive
    Inherits System.IO.Compression.ZipArchive

    Public Sub New(stream As System.IO.Stream)
        ' Update mode requires a readable, writable and seekable stream. The stream stays open
        ' after the archive is disposed.
        MyBase.New(stream, ZipArchiveMode.Update, True)
    End Sub

    Public Sub New(stream As System.IO.Stream, mode As ZipArchiveMode)
        ' Without leaveOpen, disposing the archive also disposes the stream.
        MyBase.New(stream, mode)
    End Sub

    Public Sub New(stream As System.IO.Stream, mode As ZipArchiveMode, leaveOpen As Boolean)
        MyBase.New(stream, mode, leaveOpen)
    End Sub

    Public Sub New(stream As System.IO.Stream, mode As ZipArchiveMode, leaveOpen As Boolean, entryNameEncoding As System.Text.Encoding)
        MyBase.New(stream, mode, leaveOpen, entryNameEncoding)
    End Sub

    ''' <summary>
    ''' Returns a file representation of the given <paramref name="entry"/>.
    ''' </summary>
    Public Function GetFile(entry As ZipArchiveEntry) As IFile
        ' Entry.Length decides whether the entry is extracted to a temporary file or wrapped
        ' as a stream.
        Return MELVANIA.IO.FileFactory.CreateByFileLength(Of ZipArchiveEntry)(entry.Length,
                                                                       entry,
                                                                       AddressOf GetFileToPathFactory,
                                                                       AddressOf GetFileToStreamFactory)
    End Function

    Protected Overridable Function GetFileToPathFactory(zipArchiveEntry As ZipArchiveEntry) As IFile
        ' Passing False keeps the lookup from the file name alone.
        Dim temporaryFile As TemporaryFile = TemporaryFileFactory.CreateByMimeType(Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(zipArchiveEntry.FullName, False))
        ' ExtractToFile without the overwrite flag throws if a file already exists at the
        ' path.
        zipArchiveEntry.ExtractToFile(temporaryFile.Path)
        Return temporaryFile
    End Function

    Protected Overridable Function GetFileToStreamFactory(zipArchiveEntry As ZipArchiveEntry) As IFile
        ' The entry stream opened here is handed to the BoundMemoryStream, which disposes its
        ' inner stream when it is disposed.
        Return New BoundMemoryStream(zipArchiveEntry.Open(), Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(zipArchiveEntry.FullName, False))
    End Function


    ''' <summary>
    ''' Tries to retrieve the entry matching the given <paramref name="entryName"/> from the archive.
    ''' </summary>
    ''' <param name="entryName">The name of the zip entry to retrieve.</param>
    ''' <param name="entry">The returned entry as object of type <see cref="ZipArchiveEntry"/>.</param>
    ''' <returns>True if entry was found and returned, false otherwise.</returns>
    Public Function TryGetEntry(entryName As String, ByRef entry As ZipArchiveEntry) As Boolean
        Return TryGetEntry(entryName, entry, StringComparison.Ordinal)
    End Function

    ''' <summary>
    ''' Tries to retrieve the entry matching the given <paramref name="entryName"/>, compared with the given <paramref name="stringComparison"/>, and the zip archive.
    ''' </summary>
    ''' <param name="entryName">The name of the zip entry to retrieve.</param>
    ''' <param name="entry">The returned entry as object of type <see cref="ZipArchiveEntry"/>.</param>
    ''' <param name="stringComparison">The comparison rule, e.g. for case sensitivity or culture-dependent string comparison.</param>
    ''' <returns>True if entry was found and returned, false otherwise.</returns>
    Public Function TryGetEntry(entryName As String, ByRef entry As ZipArchiveEntry, stringComparison As StringComparison) As Boolean
        ' Matches the whole full name, so "docs/a" does not match "docs/a.txt" or
        ' "docs/abc/x.xml". The first match in Entries order wins.
        Return TryGetEntry(entry, Function(x As ZipArchiveEntry) String.Equals(x.FullName, entryName, stringComparison))
    End Function

    ''' <summary>
    ''' Tries to retrieve the entry matching the given <paramref name="fileName"/> from the archive. 
    ''' </summary>
    ''' <param name="fileName">The name of the zip entry to retrieve, without any directory components.</param>
    ''' <param name="entry">The returned entry as object of type <see cref="ZipArchiveEntry"/>.</param>
    ''' <returns>True if entry was found and returned, false otherwise.</returns>
    Public Function TryGetEntryByFileName(fileName As String, ByRef entry As ZipArchiveEntry) As Boolean
        Return TryGetEntryByFileName(fileName, entry, StringComparison.Ordinal)
    End Function

    ''' <summary>
    ''' Tries to retrieve the entry matching the given <paramref name="fileName"/>, compared with the given <paramref name="stringComparison"/>, from the archive. 
    ''' </summary>
    ''' <param name="fileName">The name of the zip entry to retrieve, without any directory components.</param>
    ''' <param name="entry">The returned entry as object of type <see cref="ZipArchiveEntry"/>.</param>
    ''' <returns>True if entry was found and returned, false otherwise.</returns>
    Public Function TryGetEntryByFileName(fileName As String, ByRef entry As ZipArchiveEntry, stringComparison As StringComparison) As Boolean
        ' Matches the whole name without its directory, so "a.xml" matches "sub/a.xml" but not
        ' "sub/a.xml.bak". The first match in Entries order wins.
        Return TryGetEntry(entry, Function(x As ZipArchiveEntry) String.Equals(x.Name, fileName, stringComparison))
    End Function

    ''' <summary>
    ''' Tries to retrieve the entry matching the predicate given by the <paramref name="compareFunc"/>.
    ''' </summary>
    ''' <param name="entry">The returned entry as object of type <see cref="ZipArchiveEntry"/>.</param>
    ''' <param name="compareFunc">Comparison used predicate function to retrieve the zip entry.</param>
    ''' <returns>True if entry was found and returned, false otherwise.</returns>
    Public Function TryGetEntry(ByRef entry As ZipArchiveEntry, compareFunc As Predicate(Of ZipArchiveEntry)) As Boolean
        ' Entries throws NotSupportedException when the archive was opened in Create mode.
        Dim foundEntry As ZipArchiveEntry = Me.Entries.FirstOrDefault(Function(x) compareFunc(x))
        If foundEntry IsNot Nothing Then
            ' The ByRef entry is assigned only on a match; otherwise it keeps whatever the
            ' caller passed in.
            entry = foundEntry
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns a boolean value indicating whether the given <paramref name="entryName"/> exists in the archive.
    ''' </summary>
    ''' <param name="entryName">The name of the entry to search for.</param>
    ''' <returns>True if an entry exists with the given <paramref name="entryName"/>, false otherwise.</returns>
    Public Function Contains(entryName As String) As Boolean
        Return Contains(entryName, StringComparison.Ordinal)
    End Function

    ''' <summary>
    ''' Returns a boolean value indicating whether the given <paramref name="entryName"/> exists in the archive, compared with the given <paramref name="stringComparison"/>.
    ''' </summary>
    ''' <param name="entryName">The name of the entry to search for.</param>
    ''' <param name="stringComparison">The comparison rule, e.g. for case sensitivity or culture-dependent string comparison.</param>
    ''' <returns>True if an entry exists with the given <paramref name="entryName"/>, false otherwise.</returns>
    Public Function Contains(entryName As String, stringComparison As StringComparison) As Boolean
        ' Match on the whole full name.
        Return Contains(Function(x As ZipArchiveEntry) String.Equals(x.FullName, entryName, stringComparison))
    End Function

    ''' <summary>
    ''' Returns a boolean value indicating whether the given <paramref name="fileName"/> exists in the archive.
    ''' </summary>
    ''' <param name="fileName">The name of the zip entry to retrieve, without any directory components.</param>
    ''' <returns>True if an entry exists with the given <paramref name="fileName"/>, false otherwise.</returns>
    Public Function ContainsFileName(fileName As String) As Boolean
        Return ContainsFileName(fileName, StringComparison.Ordinal)
    End Function

    ''' <summary>
    ''' Returns a boolean value indicating whether the given <paramref name="fileName"/> exists in the archive, compared with the given <paramref name="stringComparison"/>.
    ''' </summary>
    ''' <param name="fileName">The name of the zip entry to retrieve, without any directory components.</param>
    ''' <param name="stringComparison">The comparison rule, e.g. for case sensitivity or culture-dependent string comparison.</param>
    ''' <returns>True if an entry exists with the given <paramref name="fileName"/>, false otherwise.</returns>
    Public Function ContainsFileName(fileName As String, stringComparison As StringComparison) As Boolean
        ' Match on the whole name without its directory.
        Return Contains(Function(x As ZipArchiveEntry) String.Equals(x.Name, fileName, stringComparison))
    End Function

    ''' <summary>
    ''' Returns a boolean value indicating whether the given <paramref name="compareFunc"/> returns a match.
    ''' </summary>
    ''' <param name="compareFunc">Comparison used predicate function to search for a zip entry.</param>
    ''' <returns>True if <paramref name="compareFunc"/> yields a match, false otherwise.</returns>
    Public Function Contains(compareFunc As Predicate(Of ZipArchiveEntry)) As Boolean
        Return Me.Entries.FirstOrDefault(Function(x) compareFunc(x)) IsNot Nothing
    End Function

    ''' <summary>
    ''' Compresses a given <paramref name="stream"/> and adds it to the archive with the entry name <paramref name="entryName"/>.
    ''' </summary>
    ''' <param name="stream">The stream to compress and store in the ZipArchive.</param>
    Public Overloads Function CreateEntry(stream As System.IO.Stream, entryName As String) As ZipArchiveEntry
        ' Checked before the entry is created, so a null argument never leaves an empty entry
        ' behind.
        If stream Is Nothing Then Throw New ArgumentNullException(NameOf(stream))
        ' Throws in Read mode. An existing entry with the same name is not replaced; a second
        ' entry with that name is added.
        Dim entry As ZipArchiveEntry = MyBase.CreateEntry(entryName)

        ' The entry stream must be disposed before another entry is created in Create mode,
        ' because only one entry can be written at a time.
        Using entryStream As System.IO.Stream = entry.Open()
            MELVANIA.IO.Stream.Copy(stream, entryStream)
        End Using

        Return entry
    End Function

    ''' <summary>
    ''' Compresses a given <paramref name="file"/> and adds it to the archive with the entry name <paramref name="entryName"/>.
    ''' </summary>
    ''' <param name="file">The file to compress and store in the ZipArchive.</param>
    Public Overloads Function CreateEntry(file As IFile, entryName As String) As ZipArchiveEntry
        If file Is Nothing Then Throw New ArgumentNullException(NameOf(file))

        Dim entry As ZipArchiveEntry = MyBase.CreateEntry(entryName)

        Using entryStream As System.IO.Stream = entry.Open()
            ' The stream takes precedence over the path. If there is no stream and no existing
            ' file, the entry is left empty.
            If file.Stream IsNot Nothing Then
                MELVANIA.IO.Stream.Copy(file.Stream, entryStream)
            ElseIf System.IO.File.Exists(file.Path) Then
                ' FileShare.ReadWrite lets the file be read while another process has it open
                ' for writing.
                IO.File.ReadFile(file.Path, entryStream, System.IO.FileShare.ReadWrite)
            End If
        End Using

        Return entry
    End Function

End Class
