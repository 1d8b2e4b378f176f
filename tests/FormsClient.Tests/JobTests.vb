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

    ' A document renamed through 018's provider is still read through its record by type and key.
    <Fact>
    Public Sub ARenamedDocumentIsReadThroughItsRecord()
        Using connector = _server.Login(), jobs As New ClientJobs(connector)
            Dim id = jobs.ImportFile(TempFile("deed.txt", "signed"))
            Dim work = Path.GetDirectoryName(TempFile("x", ""))
            jobs.CheckIn(id, jobs.CheckOut(id, work))
            Dim provider = New Int01Clt.FileActions().GetResourceProvider("P6.DOVE", id).Success
            Assert.True(provider.RenameResource(Guid.NewGuid().ToString("N") & ".txt"))
            Assert.Equal("signed", File.ReadAllText(jobs.GetContent(id, work)))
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

    ''' <summary>A case of the country landSl with its person in charge, as a P6.AKTE document.</summary>
    Private Shared Function CaseRow(landSl As String, personInCharge As String) As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow
        Dim ds As New DataSet("P6.AKTE")
        Dim akte = ds.Tables.Add("AKTE")
        akte.Columns.Add("PKEY", GetType(String))
        akte.Rows.Add("AB".PadRight(20) & "0001")
        ' The country and the persons in charge are child tables of the case, each value in VALUEDB.
        For Each entry In {({"LANDSL", landSl}), ({"UIDBEABER", personInCharge})}
            Child(ds, akte, entry(0), "VALUEDB").Rows.Add(entry(0), akte.Rows(0)("PKEY"), entry(1))
        Next
        ' The case's model names the person in charge in K067ID below a row of AKTEST04.
        Dim st04 = Child(ds, akte, "AKTEST04")
        st04.Rows.Add("B", akte.Rows(0)("PKEY"))
        Child(ds, st04, "K067ID", "VALUEDB").Rows.Add("K", "B", personInCharge)
        ds.AcceptChanges()
        Dim doc As New PO7DataClassLibrary.P6.AKTE.AKTEDocument()
        doc.Load(ds)
        doc.WaitUntilLoaded()
        Return DirectCast(doc.MainTable.Rows(0), PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow)
    End Function

    Friend Shared Function ValidateCase(connector As MELVANIA.Connect.Connector, caseRow As PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow) As List(Of String)
        Dim host As New ClientHost(connector)
        host.Register()
        Return ClientJobs.ValidateCase(host, ServerFixture.Firm, "de", caseRow)
    End Function

    ' The firm has no P6.LAND "XX" and no person in charge "NN": rule C01 reports both.
    <Fact>
    Public Sub ACaseOfAnUnknownCountryIsReported()
        UiThread.Run(Sub()
                         Using connector = _server.Login()
                             Dim messages = ValidateCase(connector, CaseRow("XX", "NN"))
                             Assert.Contains(messages, Function(m) m.StartsWith("LANDSL: "))
                         End Using
                     End Sub)
    End Sub

    ' With the country and an allowed person in charge on file, the rules have nothing to report.
    <Fact>
    Public Sub AGoodCaseGivesNoMessages()
        UiThread.Run(Sub()
                         Using connector = _server.Login()
                             Dim jobs As New ClientJobs(connector)
                             For Each record In {({"P6.LAND", "DE", Nothing}), ({"P6.K067", "ADM", "ERLAUBTINC01"})}
                                 Dim doc = jobs.NewRecord(record(0))
                                 doc.Data.MainTable.Rows(0)("PKEY") = record(1)
                                 If record(2) IsNot Nothing Then
                                     If Not doc.Data.MainTable.Columns.Contains(record(2)) Then doc.Data.MainTable.Columns.Add(record(2), GetType(Boolean))
                                     doc.Data.MainTable.Rows(0)(record(2)) = True
                                 End If
                                 jobs.SaveRecord(doc)
                             Next
                             Assert.Empty(ValidateCase(connector, CaseRow("DE", "ADM")))
                         End Using
                     End Sub)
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
