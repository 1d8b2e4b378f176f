Imports MELVANIA.IO
Imports Xunit

Public Class FileFactoryTests

    Private Shared Function WriteTempFile(size As Integer) As String
        Dim path = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".pdf")
        Dim data(size - 1) As Byte
        Call New Random(1).NextBytes(data)
        System.IO.File.WriteAllBytes(path, data)
        Return path
    End Function

    <Fact>
    Public Sub SmallFileIsKeptInMemoryAndLargeOneInATemporaryFile()
        Dim smallPath = WriteTempFile(100 * 1024)
        Dim largePath = WriteTempFile(2 * 1024 * 1024 + 10)
        Try
            Using small = FileFactory.Create(New File(smallPath, "application/pdf"), 1)
                Assert.IsType(Of MemoryFileStream)(small)
                Assert.Equal(System.IO.File.ReadAllBytes(smallPath), MELVANIA.IO.Stream.ToArray(small.Stream))
            End Using

            Dim tempPath As String
            Using large = FileFactory.Create(New File(largePath, "application/pdf"), 1)
                Assert.IsType(Of TemporaryFile)(large)
                tempPath = large.Path
                Assert.NotEqual(largePath, tempPath)
                Assert.EndsWith(".pdf", tempPath)
                Assert.Equal(System.IO.File.ReadAllBytes(largePath), System.IO.File.ReadAllBytes(tempPath))
                Assert.Equal("application/pdf", large.MimeType)
            End Using
            Assert.False(System.IO.File.Exists(tempPath))
        Finally
            System.IO.File.Delete(smallPath)
            System.IO.File.Delete(largePath)
        End Try
    End Sub

    <Fact>
    Public Sub StreamContentIsCopiedAndWebAddressIsPassedThrough()
        Using source As New System.IO.MemoryStream({1, 2, 3})
            Using copy = FileFactory.Create(New File(source, "application/octet-stream"))
                Assert.NotSame(source, copy.Stream)
                Assert.Equal({CByte(1), CByte(2), CByte(3)}, MELVANIA.IO.Stream.ToArray(copy.Stream))
            End Using
        End Using

        ' A web address is never read: a plain File with the same path comes back.
        Dim web = FileFactory.Create(New File("http://example.org/a.pdf", "application/pdf"))
        Assert.IsType(Of File)(web)
        Assert.Equal("http://example.org/a.pdf", web.Path)
    End Sub

    <Fact>
    Public Sub TryCreateGivesAnEmptyFileInsteadOfThrowing()
        Dim result = FileFactory.TryCreate(CType(Nothing, IFile))
        Assert.True(String.IsNullOrEmpty(result.Path))
        Assert.Null(result.Stream)
        Assert.Throws(Of ArgumentNullException)(Function() FileFactory.Create(CType(Nothing, IFile)))
    End Sub

End Class
