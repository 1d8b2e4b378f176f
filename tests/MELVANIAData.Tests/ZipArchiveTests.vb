Imports System.IO.Compression
Imports MELVANIA.IO
Imports Xunit

Public Class ZipArchiveTests

    Private Shared Function CreateZip(ParamArray entries As String()) As System.IO.MemoryStream
        Dim result As New System.IO.MemoryStream
        Using archive = ZipArchiveFactory.CreateUnbound(result)
            For i = 0 To entries.Length - 1 Step 2
                Using content As New System.IO.MemoryStream(Text.Encoding.UTF8.GetBytes(entries(i + 1)))
                    archive.CreateEntry(content, entries(i))
                End Using
            Next
        End Using
        result.Position = 0
        Return result
    End Function

    <Fact>
    Public Sub EntryIsReadAsString()
        Using archive = ZipArchiveFactory.Read(CreateZip("readme.txt", "hällo"))
            Assert.Equal("hällo", archive.GetEntryAsString("readme.txt"))
            Assert.Equal(String.Empty, archive.GetEntryAsString("missing.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub EntryIsFoundByItsWholeName()
        Using archive = ZipArchiveFactory.Read(CreateZip("docs/a.txt", "long", "docs/a", "short"))
            Dim entry As ZipArchiveEntry = Nothing
            Assert.True(archive.TryGetEntry("docs/a", entry))
            Assert.Equal("docs/a", entry.FullName)
            Assert.False(archive.Contains("docs/a.t"))
        End Using
    End Sub

    <Fact>
    Public Sub PlainTextEntrySplitsAtTheFirstDelimiter()
        Using archive = ZipArchiveFactory.Read(CreateZip("info.txt", "a=b=c" & vbCrLf & "no delimiter" & vbCrLf & "k=v"))
            Dim values = archive.GetPlainTextEntryAsStringDictionary("info.txt", "=")
            Assert.Equal(2, values.Count)
            Assert.Equal("b=c", values("a"))
            Assert.Equal("v", values("k"))
        End Using
    End Sub

End Class
