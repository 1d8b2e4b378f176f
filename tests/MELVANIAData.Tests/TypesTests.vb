Imports System.Net
Imports MELVANIA.Documents.Mapping.FileTypes
Imports Xunit

Public Class TypesTests

    <Fact>
    Public Sub ExtensionMimeTypeAndFileTypeLookupsAgree()
        Assert.Equal(FileType.PdfPdf, Types.GetFileTypeByExtension(".pdf"))
        Assert.Equal("application/pdf", Types.GetMimeTypeByFileType(FileType.PdfPdf))
        Assert.Equal(FileType.PdfPdf, Types.GetFileTypeByMimeType("application/pdf"))
        Assert.Equal(".pdf", Types.GetExtensionByMimeType("application/pdf"))
        Assert.Equal(GenericType.Word, Types.GetGenericTypeByFilePath("/data/letter.docx"))
        Assert.Equal("application/pdf", Types.GetMimeTypeByFileName("/data/a.PDF"))
    End Sub

    <Fact>
    Public Sub UnknownOrUndottedExtensionGivesNoneAndTheBinaryDefault()
        Assert.Same(FileTypeItem.None, Types.GetFileTypeItemByExtension("pdf"))
        Assert.Equal(FileType.None, Types.GetFileTypeByExtension(".nosuchext"))
        Assert.Equal("application/octet-stream", Types.GetMimeTypeByFileName("/data/a.nosuchext"))
        Assert.Equal(String.Empty, Types.GetExtensionByMimeType("application/x-nothing-known"))
    End Sub

    <Fact>
    Public Sub SharedMimeTypePicksTheMemberMarkedDefault()
        ' .htm and .html share text/html; only WebHtml carries IsDefault.
        Assert.Equal(FileType.WebHtml, Types.GetFileTypeByMimeType("text/html"))
    End Sub

    <Fact>
    Public Sub ShortNamesAreTheSameFileAndGenericTypes()
        Assert.Equal(FileType.PdfPdf, FileType.Pdf)
        Assert.Equal(".png", Types.GetExtensionByFileType(FileType.Png))
        Assert.Equal(GenericType.Word, Types.GetGenericType(FileType.Doc))
        Assert.Equal(Types.GetMimeTypes(GenericType.Imaging), Types.GetMimeTypes(GenericType.Image))
        Assert.Empty(Types.GetFileTypes(GenericType.Tiff))
    End Sub

    <Fact>
    Public Sub UrisAreClassifiedByScheme()
        Assert.Equal(FileType.UriHttp, Types.GetUriType("https://example.org/a.pdf"))
        Assert.Equal(FileType.UriFtp, Types.GetUriType("ftp://example.org/a.pdf"))
        Assert.Equal(FileType.None, Types.GetUriType("a.pdf"))
        Assert.Equal("text/html", Types.GetMimeTypeByFileName("http://example.org/page", localOnly:=True))
    End Sub

    <Fact>
    Public Sub OfficeWordAndVideoChecksGoByMimeType()
        Dim docx = Types.GetMimeTypeByExtension(".docx")
        Assert.True(Types.IsWordDocument(docx))
        Assert.True(Types.IsOfficeDocument(Types.GetMimeTypeByExtension(".xlsx")))
        Assert.False(Types.IsOfficeDocument("application/pdf"))
        Assert.True(Types.IsVideo(Types.GetMimeTypeByExtension(".mp4")))
    End Sub

    <Fact>
    Public Sub ImageFormatsMapToTheirEncoderMimeType()
        Assert.Equal("image/png", Types.GetMimeTypeByImageFormat(Drawing.Imaging.ImageFormat.Png))
        Assert.Equal(Drawing.Imaging.ImageFormat.Jpeg.Guid, Types.GetImageFormatByMimeType("IMAGE/JPEG").Guid)
        Assert.Null(Types.GetImageFormatByMimeType("application/pdf"))
    End Sub

    <Fact>
    Public Sub WebAddressMimeTypeComesFromTheContentTypeHeader()
        Dim port = GetFreePort()
        Using listener As New HttpListener()
            listener.Prefixes.Add($"http://127.0.0.1:{port}/")
            listener.Start()
            Dim serve = listener.GetContextAsync().ContinueWith(
                Sub(t)
                    t.Result.Response.ContentType = "application/json; charset=utf-8"
                    t.Result.Response.Close()
                End Sub)
            Assert.Equal("application/json", Types.GetMimeTypeByWebAddress($"http://127.0.0.1:{port}/x", TimeSpan.FromSeconds(10)))
            serve.Wait(5000)
        End Using
        ' Nothing listens any more: the request fails and the default is returned.
        Assert.Equal("text/html", Types.GetMimeTypeByWebAddress($"http://127.0.0.1:{port}/x"))
    End Sub

    Private Shared Function GetFreePort() As Integer
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Return port
    End Function

End Class
