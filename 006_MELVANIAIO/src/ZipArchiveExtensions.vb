' Extensions on the framework ZipArchive that look up an entry by exact full name and return it as
' a stream, a string or a read-only dictionary. When the archive or entry is missing, they return
' Stream.Null, an empty string or an empty dictionary instead. The dictionary readers share
' GetEntryAsStringDictionary, which opens the entry once and passes its stream to a parser from
' ZipArchiveEntryExtensions.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.CompilerServices

Public Module ZipArchiveExtensions

    <Extension>
    Public Function GetEntryOrNullStream(archive As System.IO.Compression.ZipArchive, entryName As String) As System.IO.Stream
        ' Stream.Null is returned instead of Nothing, so callers can wrap the result in Using
        ' without checking it first.
        If archive Is Nothing Then Return System.IO.Stream.Null

        ' GetEntry compares the full name, folders included, such as "sub/a.txt".
        Dim entry As ZipArchiveEntry = archive.GetEntry(entryName)
        If entry IsNot Nothing Then
            ' The caller owns the opened entry stream and must dispose it.
            Return entry.Open()
        End If

        Return System.IO.Stream.Null
    End Function

    <Extension>
    Public Function GetEntryAsString(archive As System.IO.Compression.ZipArchive, entryName As String) As String
        If archive Is Nothing Then Return String.Empty

        Using entryStream As System.IO.Stream = GetEntryOrNullStream(archive, entryName)
            ' A missing entry arrives here as Stream.Null, which has no content.
            Return StreamReader.ReadToEnd(entryStream)
        End Using
    End Function

    <Extension>
    Public Function GetPlainTextEntryAsStringDictionary(archive As System.IO.Compression.ZipArchive, entryName As String, delimiter As String) As IReadOnlyDictionary(Of String, String)
        ' The delimiter is captured for the parser, and no delimiter check runs on this path.
        Return GetEntryAsStringDictionary(archive, entryName, Function(entryStream As System.IO.Stream) ZipArchiveEntryExtensions.GetPlainTextEntryAsStringDictionaryCore(entryStream, delimiter))
    End Function

    <Extension>
    Public Function GetXmlEntryAsStringDictionary(archive As System.IO.Compression.ZipArchive, entryName As String) As IReadOnlyDictionary(Of String, String)
        Return GetEntryAsStringDictionary(archive, entryName, Function(entryStream As System.IO.Stream) ZipArchiveEntryExtensions.GetXmlEntryAsStringDictionaryCore(entryStream))
    End Function

    Private Function GetEntryAsStringDictionary(archive As System.IO.Compression.ZipArchive, entryName As String, dictionaryFactory As Func(Of System.IO.Stream, IDictionary(Of String, String))) As IReadOnlyDictionary(Of String, String)
        Dim dictionary As IDictionary(Of String, String) = New Dictionary(Of String, String)

        If archive IsNot Nothing Then
            Using entryStream As System.IO.Stream = GetEntryOrNullStream(archive, entryName)
                ' The identity test works because missing entries come back as the shared
                ' Stream.Null. An existing empty entry opens a real stream and still reaches the
                ' parser.
                If entryStream IsNot System.IO.Stream.Null Then
                    dictionary = dictionaryFactory(entryStream)
                Else
                    dictionary = New Dictionary(Of String, String)
                End If
            End Using
        End If

        ' A Nothing archive or a missing entry ends up as an empty read-only dictionary.
        Return New ReadOnlyDictionary(Of String, String)(dictionary)
    End Function

End Module
