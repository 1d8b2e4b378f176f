Imports System.IO
Imports Xunit

Public Class MimetypeDetectorTests

    <Fact>
    Public Sub GetMimeTypesByExtension_KnownAndUnknown()
        Using mtd As New Global.MimetypeDetector.MimetypeDetector()
            Assert.Equal("application/pdf", Assert.Single(mtd.GetMimeTypesByExtension(".PDF")).Mimetype)
            Assert.Equal("image/png", mtd.GetMimeTypesByExtension("png")(0).Mimetype)
            ' Nothing tells the callers that no type is known.
            Assert.Null(mtd.GetMimeTypesByExtension(".nosuchext"))
            Assert.Null(mtd.GetMimeTypesByExtension(""))
        End Using
    End Sub

    <Fact>
    Public Sub DetectMimeTypes_ByContentThenExtension()
        Dim path = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        ' The PNG signature, whatever the file's extension says.
        File.WriteAllBytes(path, New Byte() {&H89, &H50, &H4E, &H47, &HD, &HA, &H1A, &HA, 0, 0, 0, &HD, &H49, &H48, &H44, &H52})
        Try
            Using mtd As New Global.MimetypeDetector.MimetypeDetector()
                Dim found = mtd.DetectMimeTypes(path, True).Select(Function(m) m.Mimetype).ToList()
                Assert.Equal({"image/png", "text/plain"}, found)
                Assert.Equal({"text/plain"}, mtd.DetectMimeTypes(path, False).Select(Function(m) m.Mimetype))
            End Using
        Finally
            File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub DetectMimeTypes_UnknownContentAndExtensionGivesEmptyList()
        Dim path = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".nosuchext")
        File.WriteAllText(path, "plain words")
        Try
            Using mtd As New Global.MimetypeDetector.MimetypeDetector()
                Assert.Empty(mtd.DetectMimeTypes(path, True))
            End Using
        Finally
            File.Delete(path)
        End Try
    End Sub
End Class
