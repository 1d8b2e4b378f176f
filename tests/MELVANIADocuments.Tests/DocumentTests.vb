Imports MELVANIA.Documents
Imports MELVANIA.Documents.DocumentMappingsExtensions

Public Class DocumentTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    <Fact>
    Public Sub LoadAndSave_ByPathStreamAndFile_KeepTheTextAndMimeType()
        Dim source As String = Path.Combine(_folder, "a.txt")
        File.WriteAllText(source, "hello")
        Using document As New TextDocument()
            document.Load(source)
            Assert.Equal("hello", document.Text)
            Assert.Equal("text/plain", document.CurrentMimeType)

            Dim target As String = Path.Combine(_folder, "b.txt")
            document.Save(target)
            Assert.Equal("hello", File.ReadAllText(target))

            Using stream As New MemoryStream(System.Text.Encoding.UTF8.GetBytes("from stream"))
                document.Load(stream, "text/plain")
            End Using
            Using output As New MemoryStream()
                document.Save(output, "text/plain")
                Assert.Equal("from stream", System.Text.Encoding.UTF8.GetString(output.ToArray()))
            End Using

            Using file As New MELVANIA.IO.File(source, "text/plain")
                document.Load(file)
            End Using
            Assert.Equal("hello", document.Text)

            document.Close()
            Assert.Null(document.CurrentMimeType)
            Assert.Throws(Of InvalidOperationException)(Sub() document.Save(target))
        End Using
    End Sub

    <Fact>
    Public Sub RouteMimeTypeAndFileName_ToTheMappedDocumentClass()
        Dim mappings As IDocumentMapping() = {
            New DocumentMapping(Of TextDocument)("text/plain"),
            New DocumentMapping(Of OtherDocument)({"application/pdf"})}

        Assert.IsType(Of TextDocument)(mappings.CreateDocument("text/plain"))
        Assert.IsType(Of OtherDocument)(mappings.CreateDocumentByPath("C:\letters\offer.pdf"))
        Assert.True(mappings.IsSupported("application/pdf"))
        Dim ex = Assert.Throws(Of MimeTypeNotSupportedException)(Function() mappings.CreateDocument("image/png"))
        Assert.Equal("image/png", ex.MimeType)
    End Sub

    <Fact>
    Public Sub MappingFromCreator_IsFoundByTheMimeTypesOfItsDocumentType()
        Dim mappings As IDocumentMapping() = {New DocumentMapping(Of Plain.PlainDocument)(Function() New Plain.PlainDocument())}

        Assert.IsType(Of Plain.PlainDocument)(mappings.CreateDocument("text/plain"))
        Assert.False(mappings.IsSupported("application/pdf"))
    End Sub
End Class
