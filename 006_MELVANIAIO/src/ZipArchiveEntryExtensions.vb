' Reads a zip entry's text into string dictionaries, from either delimited "key<delimiter>value"
' lines or an XML-serialized SerializableDictionary. The public extensions open the entry and hand
' its stream to the Core functions. ZipArchiveExtensions reuses those same Core functions on
' streams it opens itself. A Nothing entry yields an empty dictionary.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.CompilerServices
Imports MELVANIA.Collections
Imports MELVANIA.Xml.Serialization

Public Module ZipArchiveEntryExtensions

    <Extension>
    Public Function GetPlainTextEntryAsStringDictionary(entry As ZipArchiveEntry, delimiter As String) As IReadOnlyDictionary(Of String, String)
        ' This check is needed because IndexOf of an empty delimiter returns 0 for every line. It
        ' runs even when entry is Nothing.
        MELVANIA.ArgumentValidation.ThrowIfNullOrEmpty(delimiter, NameOf(delimiter))
        Dim dictionary As IDictionary(Of String, String) = New Dictionary(Of String, String)

        If entry IsNot Nothing Then
            Using entryStream As System.IO.Stream = entry.Open()
                dictionary = GetPlainTextEntryAsStringDictionaryCore(entryStream, delimiter)
            End Using
        End If

        ' The result is wrapped read-only, so callers cannot change it.
        Return New ReadOnlyDictionary(Of String, String)(dictionary)
    End Function

    <Extension>
    Friend Function GetPlainTextEntryAsStringDictionaryCore(entryStream As System.IO.Stream, delimiter As String) As IDictionary(Of String, String)
        Dim line As String
        Dim delimiterCharIndex As Integer
        Dim dictionary As New Dictionary(Of String, String)

        Using streamReader As StreamReader = StreamReaderFactory.CreateUnboundStreamReader(entryStream)
            ' The loop tests its condition at the end, so it runs once even on an empty stream.
            ' ReadLine then returns Nothing, and nothing is added.
            Do

                line = streamReader.ReadLine()
                ' A Nothing line maps to -1. Lines without the delimiter are skipped.
                delimiterCharIndex = If(line?.IndexOf(delimiter), -1)

                If delimiterCharIndex <> -1 Then
                    ' Only the first delimiter splits the line: with "=", "a=b=c" gives key "a"
                    ' and value "b=c". Nothing is trimmed, so "a = b" gives "a " and " b". A
                    ' repeated key makes Add throw.
                    dictionary.Add(line.Substring(0, delimiterCharIndex), line.Substring(delimiterCharIndex + delimiter.Length))
                End If

            Loop Until streamReader.EndOfStream
        End Using

        Return dictionary
    End Function


    <Extension>
    Public Function GetXmlEntryAsStringDictionary(entry As ZipArchiveEntry) As SerializableDictionary(Of String, String)
        If entry IsNot Nothing Then
            Using entryStream As System.IO.Stream = entry.Open()
                Return GetXmlEntryAsStringDictionaryCore(entryStream)
            End Using
        Else
            ' A Nothing entry gives a new empty dictionary, never Nothing.
            Return New SerializableDictionary(Of String, String)
        End If
    End Function

    <Extension>
    Friend Function GetXmlEntryAsStringDictionaryCore(entryStream As System.IO.Stream) As SerializableDictionary(Of String, String)
        ' The whole stream must hold one serialized SerializableDictionary(Of String, String).
        Return XmlSerializer.Deserialize(Of SerializableDictionary(Of String, String))(entryStream)
    End Function

End Module
