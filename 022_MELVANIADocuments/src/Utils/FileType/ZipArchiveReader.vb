Imports System.IO
Imports System.IO.Compression

Namespace Utils.FileType

    ''' <summary>
    ''' The archive reader ZIP.ZipFile uses where WindowsBase has no MS.Internal.IO.Zip.ZipArchive
    ''' (Mono): the same members by name (OpenOnFile, OpenOnStream, GetFiles; per entry Name,
    ''' FolderFlag, GetStream), read with System.IO.Compression.
    ''' </summary>
    Friend NotInheritable Class ZipArchiveReader
        Implements IDisposable

        Private ReadOnly _archive As ZipArchive

        Private Sub New(archive As ZipArchive)
            _archive = archive
        End Sub

        Friend Shared Function OpenOnFile(path As String, mode As FileMode, access As FileAccess, share As FileShare, streaming As Boolean) As ZipArchiveReader
            Return New ZipArchiveReader(New ZipArchive(New FileStream(path, mode, access, share), ZipArchiveMode.Read, False))
        End Function

        Friend Shared Function OpenOnStream(stream As Stream, mode As FileMode, access As FileAccess, streaming As Boolean) As ZipArchiveReader
            ' The stream stays open: its owner (ZIP) closes it.
            Return New ZipArchiveReader(New ZipArchive(stream, ZipArchiveMode.Read, True))
        End Function

        Friend Function GetFiles() As IEnumerable
            Return _archive.Entries.Select(Function(entry) New Entry(entry)).ToList()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _archive.Dispose()
        End Sub

        Friend NotInheritable Class Entry
            Private ReadOnly _entry As ZipArchiveEntry

            Friend Sub New(entry As ZipArchiveEntry)
                _entry = entry
            End Sub

            Friend ReadOnly Property Name As String
                Get
                    Return _entry.FullName
                End Get
            End Property

            Friend ReadOnly Property FolderFlag As Boolean
                Get
                    Return _entry.FullName.EndsWith("/")
                End Get
            End Property

            ''' <summary>
            ''' The unpacked content as a seekable stream.
            ''' </summary>
            Friend Function GetStream(mode As FileMode, access As FileAccess) As Stream
                Dim content As New MemoryStream()
                Using entryStream = _entry.Open()
                    entryStream.CopyTo(content)
                End Using
                content.Position = 0
                Return content
            End Function
        End Class

    End Class

End Namespace
