Imports System.IO
Imports Xunit

''' <summary>PDF jobs of DalteVik on PDFs the tests make (blank pages, PDFsharp).</summary>
Public Class PdfTests

    Private Shared Function MakePdf(pages As Integer) As MemoryStream
        Using doc As New PdfSharp.Pdf.PdfDocument()
            For i = 1 To pages
                doc.AddPage()
            Next
            Dim ms As New MemoryStream()
            doc.Save(ms, False)
            ms.Position = 0
            Return ms
        End Using
    End Function

    Private Shared Function PageCount(stream As Stream) As Integer
        stream.Position = 0
        Using doc = PdfSharp.Pdf.IO.PdfReader.Open(stream, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
            Return doc.PageCount
        End Using
    End Function

    <Fact>
    Public Sub SplitTakesThePageRange()
        Using pdf = MakePdf(5)
            Dim part = DalteVik.Pdf.Splitter.Split(pdf, New MELVANIA.Range(2, 3))
            Assert.Equal(2, PageCount(part))
        End Using
    End Sub

    <Fact>
    Public Sub SplitChecksItsArguments()
        Assert.Throws(Of ArgumentNullException)(Sub() DalteVik.Pdf.Splitter.Split(CType(Nothing, Stream), New MELVANIA.Range(1, 1)))
    End Sub

    <Fact>
    Public Sub SplitToPagesGivesOneStreamAPage()
        Using pdf = MakePdf(3)
            Dim pages = New DalteVik.Pdf.DocumentEditor().SplitToPages(pdf)
            Assert.Equal(3, pages.Length)
            Assert.All(pages, Sub(p) Assert.Equal(1, PageCount(p)))
        End Using
    End Sub

End Class
