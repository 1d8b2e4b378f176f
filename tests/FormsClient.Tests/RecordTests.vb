Imports System.Diagnostics
Imports System.IO
Imports System.Windows.Forms
Imports PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable
Imports Xunit

''' <summary>
''' An X display for the program's windows: the one the tests run with, else an Xvfb of their own (on a free display)
''' that is stopped once the test process has ended.
''' </summary>
Public Class DisplayFixture
    Public Sub New()
        If Environment.GetEnvironmentVariable("DISPLAY") <> "" Then Return
        Dim script = String.Format("Xvfb -displayfd 1 -nolisten tcp -screen 0 1024x768x24 2>/dev/null & while kill -0 {0} 2>/dev/null; do sleep 1; done; kill $!", Process.GetCurrentProcess().Id)
        Dim xvfb = Process.Start(New ProcessStartInfo("sh", "-c """ & script & """") With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Environment.SetEnvironmentVariable("DISPLAY", ":" & xvfb.StandardOutput.ReadLine())
    End Sub
End Class

''' <summary>The record, login and document jobs as the program's window runs them, against the PatWinService stand-in.</summary>
<Collection("PatWinService")>
Public Class RecordTests
    Implements IClassFixture(Of DisplayFixture)

    Private ReadOnly _server As ServerFixture

    Public Sub New(server As ServerFixture, display As DisplayFixture)
        _server = server
    End Sub

    ''' <summary>The main window's grid on a form of its own: the body gets it with the record's jobs.</summary>
    Private Sub WithGrid(body As Action(Of RecordGrid, ClientJobs))
        UiThread.Run(Sub()
                     Using connector = _server.Login(), jobs As New ClientJobs(connector), form As New Form(), grid As New RecordGrid()
                         form.Controls.Add(grid)
                         form.CreateControl()
                         body(grid, jobs)
                     End Using
                 End Sub)
    End Sub

    ''' <summary>Types the text into the cell as a user does; the edit stays open.</summary>
    Private Shared Sub Type(grid As DataGridView, row As Integer, column As String, text As String)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(False)
        grid.EditingControl.Text = text
    End Sub

    ' New record, then Save record (as MainForm: the grid's edit committed first); then an edit of the stored record.
    <Fact>
    Public Sub TypedValuesAreSaved()
        WithGrid(Sub(grid, jobs)
                     Dim record = jobs.NewRecord("P6.K000")
                     grid.ShowRecord(record)
                     Assert.False(grid.AllowUserToAddRows)
                     Type(grid, 0, "PKEY", "T21")
                     Type(grid, 0, "BEZ", "typed")
                     grid.CommitEdit()
                     record = jobs.SaveRecord(record)
                     Assert.Equal("T21", record.Id)
                     grid.ShowRecord(record)
                     Type(grid, 0, "BEZ", "changed")
                     grid.CommitEdit()
                     jobs.SaveRecord(record)
                 End Sub)
        Using connector = _server.Login()
            Assert.Equal("changed", CStr(connector.GetDocument("P6.K000", "T21").Tables(0).Rows(0)("BEZ")))
        End Using
    End Sub

    ' A new case comes with its value tables; rows added to them point at the case and are stored with it.
    <Fact>
    Public Sub ACasesCountryAndPersonInChargeSurviveSaveAndRead()
        WithGrid(Sub(grid, jobs)
                     Dim record = jobs.NewRecord("P6.AKTE")
                     grid.ShowRecord(record)
                     Type(grid, 0, "PKEY", "C21")
                     grid.CommitEdit()
                     Assert.Throws(Of InvalidOperationException)(Sub() grid.AddRow())
                     For Each value In {({"LANDSL", "AT"}), ({"UIDBEABER", "ADM"})}
                         grid.ShowTable(record.Data.Tables(value(0)))
                         grid.AddRow()
                         Type(grid, 0, "VALUEDB", value(1))
                         grid.CommitEdit()
                     Next
                     jobs.SaveRecord(record)
                 End Sub)
        Using connector = _server.Login()
            Dim stored = connector.GetDataDocument("P6.AKTE", "C21", String.Empty).Data
            Assert.Equal("C21", stored.Tables("LANDSL").Rows(0)("REFPKEY"))
            ' The case as 032's model reads it, as the case rules get it.
            Dim caseRow = DirectCast(New ClientHost(connector).ReadRecord("P6.AKTE", "C21", New List(Of Lib04.Interfaces.IMessage)), AKTERow)
            Assert.Equal("AT", caseRow.LANDSL)
            Assert.Equal("ADM", caseRow.GetChildRows(caseRow.Table.Relations("AKTE_UIDBEABER"))(0)("VALUEDB"))
        End Using
    End Sub

    ' File > Login... with the right password after a wrong one was saved.
    <Fact>
    Public Sub AChangedLoginReplacesTheSavedOne()
        UiThread.Run(Sub()
                     Dim login As New ClientLogin(Path.Combine(_server.DataFolder, Guid.NewGuid().ToString("N")))
                     login.SaveSettings("127.0.0.1", _server.Port, ServerFixture.Firm, ServerFixture.User, "wrong")
                     Assert.ThrowsAny(Of Exception)(Sub() login.Connect(Nothing).Dispose())
                     login.SaveSettings("127.0.0.1", _server.Port, ServerFixture.Firm, ServerFixture.User, ServerFixture.Password)
                     Using connector = login.Connect(Nothing)
                         Assert.True(connector.IsConnected)
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub CheckingOutAnUnknownDocumentIsRefused()
        UiThread.Run(Sub()
                     Using connector = _server.Login(), jobs As New ClientJobs(connector)
                         Dim refused = Assert.ThrowsAny(Of Exception)(Sub() jobs.CheckOut("nosuchdocument", _server.DataFolder))
                         Assert.Contains("nosuchdocument", refused.Message)
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub AMergeTellsTheFileItLeftOut()
        Dim folder = Path.Combine(_server.DataFolder, Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim good = Path.Combine(folder, "good.pdf"), bad = Path.Combine(folder, "bad.pdf")
        Using doc As New PdfSharp.Pdf.PdfDocument()
            doc.AddPage()
            doc.Save(good)
        End Using
        File.WriteAllText(bad, "no PDF")
        Dim leftOut = ClientJobs.MergePdfs({good, bad}, Path.Combine(folder, "merged.pdf"))
        Assert.StartsWith(bad & ": ", Assert.Single(leftOut))
    End Sub

    ' 032's rule messages come from G6.CPME; without a text there, the message is its key.
    <Fact>
    Public Sub ARuleMessageWithoutTextIsItsKey()
        Using connector = _server.Login()
            ' As after the program's login, the host asked is the one registered last.
            Dim host As New ClientHost(connector)
            host.Register()
            Assert.Equal("C21NOTEXT", host.GetCPME_("D", "C21NOTEXT"))
        End Using
    End Sub

End Class
