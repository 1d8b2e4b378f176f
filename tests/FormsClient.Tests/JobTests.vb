Imports System.IO
Imports ClosedXML.Excel
Imports Xunit

''' <summary>The menu's jobs through the program's ClientJobs against the PatWinService stand-in.</summary>
<Collection("PatWinService")>
Public Class JobTests

    Private ReadOnly _server As ServerFixture

    Public Sub New(server As ServerFixture)
        _server = server
    End Sub

    Private Function TempFile(name As String, text As String) As String
        Dim folder = Path.Combine(_server.DataFolder, Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim file = Path.Combine(folder, name)
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    <Fact>
    Public Sub ARecordIsCreatedSavedAndDeleted()
        Using connector = _server.Login()
            Dim jobs As New ClientJobs(connector)
            Dim record = jobs.NewRecord("P6.K000")
            record.Data.MainTable.Rows(0)("PKEY") = "J1"
            record.Data.MainTable.Rows(0)("BEZ") = "new"
            record = jobs.SaveRecord(record)
            record.Data.MainTable.Rows(0)("BEZ") = "changed"
            record = jobs.SaveRecord(record)
            Assert.Equal("changed", CStr(connector.GetDocument("P6.K000", "J1").Tables(0).Rows(0)("BEZ")))
            jobs.DeleteRecord(record)
            Assert.False(connector.ExistsDocument("P6.K000", "J1"))
        End Using
    End Sub

    <Fact>
    Public Sub AnImportedFileGivesItsContentBack()
        Using connector = _server.Login()
            Dim jobs As New ClientJobs(connector)
            Dim id = jobs.ImportFile(TempFile("letter.txt", "Dear Sir"))
            Dim content = jobs.GetContent(id, Path.GetDirectoryName(TempFile("x", "")))
            Assert.EndsWith("letter.txt", content)
            Assert.Equal("Dear Sir", File.ReadAllText(content))
        End Using
    End Sub

    <Fact>
    Public Sub ACheckedOutDocumentIsCheckedInWithItsNewContent()
        Using connector = _server.Login(), jobs As New ClientJobs(connector)
            Dim id = jobs.ImportFile(TempFile("memo.txt", "first"))
            Dim work = Path.GetDirectoryName(TempFile("x", ""))
            Dim edited = jobs.CheckOut(id, work)
            Assert.Equal("first", File.ReadAllText(edited))
            File.WriteAllText(edited, "second")
            jobs.CheckIn(id, edited)
            Assert.Equal("second", File.ReadAllText(jobs.GetContent(id, Path.GetDirectoryName(TempFile("y", "")))))
        End Using
    End Sub

    <Fact>
    Public Sub TheListIsExportedToExcel()
        Dim list As New DataTable("LIST")
        list.Columns.Add("PKEY")
        list.Columns.Add("BEZ")
        list.Rows.Add("pt", "Patent")
        list.Rows.Add("tm", "Marke")
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xlsx")
        Try
            ClientJobs.ExportList(list, file)
            Using wb As New XLWorkbook(file)
                Dim sheet = wb.Worksheet("Listing")
                Assert.Equal({"PKEY", "BEZ"}, {sheet.Cell(1, 1).GetString(), sheet.Cell(1, 2).GetString()})
                Assert.Equal("Marke", sheet.Cell(3, 2).GetString().TrimStart("'"c))
                Assert.True(sheet.Cell(1, 3).IsEmpty())
            End Using
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    ''' <summary>A case of the country landSl, as a P6.AKTE document with the child tables the case rules read.</summary>
    Private Shared Function CaseRow(landSl As String) As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow
        Dim ds As New DataSet("P6.AKTE")
        Dim akte = ds.Tables.Add("AKTE")
        For Each c In {"PKEY", "LANDSL", "VGART"}
            akte.Columns.Add(c, GetType(String))
        Next
        akte.Rows.Add("AB".PadRight(20) & "0001", landSl, Nothing)
        For Each child In {"AKTE/UIDBEABER", "AKTE/AKTEST03", "AKTE/BMERKIDBER", "AKTE/BV_AMTAZIDBER", "AKTE/BV_BDMERKIDBER", "AKTE/BV_BETRAGIDBER", "AKTE/BV_CMERKIDBER", "AKTE/BV_ERFBER",
                           "AKTE/C01TEXTEIDBER", "AKTE/FEGRU", "AKTE/GJBER", "AKTE/KLASSPATENTBER", "AKTE/MENGEIDBER", "AKTE/UZBER", "AKTE/VARFLDIDBER", "AKTEST03/AKTEST03ST01"}
            Dim names = child.Split("/"c)
            Dim t = ds.Tables.Add(names(1))
            t.Columns.Add("PKEY", GetType(String))
            t.Columns.Add("REFPKEY", GetType(String))
            t.Columns.Add("IDX", GetType(Integer))
            t.Columns.Add("VALUEDB", GetType(String))
            ds.Relations.Add(names(0) & "_" & names(1), ds.Tables(names(0)).Columns("PKEY"), t.Columns("REFPKEY")).Nested = True
            If names(0) = "AKTE" Then t.Rows.Add(names(1) & "0", akte.Rows(0)("PKEY"), 0, Nothing)
        Next
        ds.AcceptChanges()
        Dim doc As New PO7DataClassLibrary.P6.AKTE.AKTEDocument()
        doc.Load(ds)
        doc.WaitUntilLoaded()
        Return DirectCast(doc.MainTable.Rows(0), PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow)
    End Function

    ' The firm has no P6.LAND "XX": the case rule C01 reports the case's country.
    <Fact(Skip:="CytaRia's Akte.Validate (005): rule C01 reads Entities.Akte.UidBeaCount, whose relation AKTE_UIDBEABER the P6.AKTE model (032) no longer has (NullReferenceException): waits for 005")>
    Public Sub ACaseOfAnUnknownCountryIsReported()
        Using connector = _server.Login()
            Dim messages = ClientJobs.ValidateCase(New ClientHost(connector), ServerFixture.Firm, "de", CaseRow("XX"))
            Assert.Contains(messages, Function(m) m.StartsWith("LANDSL: "))
        End Using
    End Sub

    Private Function Pdf(pages As Integer) As String
        Dim file = TempFile(Guid.NewGuid().ToString("N") & ".pdf", "")
        Using doc As New PdfSharp.Pdf.PdfDocument()
            For i = 1 To pages
                doc.AddPage()
            Next
            doc.Save(file)
        End Using
        Return file
    End Function

    <Fact>
    Public Sub PdfsAreMergedIntoOneFile()
        Dim target = TempFile("merged.pdf", "")
        ClientJobs.MergePdfs({Pdf(2), Pdf(3)}, target)
        Assert.Equal(5, PdfSharp.Pdf.IO.PdfReader.Open(target, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import).PageCount)
    End Sub

    <Fact>
    Public Sub ALetterIsConvertedToPdf()
        Dim target = TempFile("note.pdf", "")
        ClientJobs.ConvertToPdf(TempFile("note.rtf", "{\rtf1\ansi A short note.\par}"), target)
        Assert.True(PdfSharp.Pdf.IO.PdfReader.Open(target, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import).PageCount >= 1)
    End Sub

End Class
