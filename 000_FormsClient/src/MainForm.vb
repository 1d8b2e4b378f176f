Imports System.IO
Imports System.Threading
Imports MELVANIA.Connect

''' <summary>
''' The main window: the shortest shell that creates the parts' real classes and sets them going.
''' </summary>
Public Class MainForm
    Inherits Form
    Implements IConnectionStateChangedCallback

    Private ReadOnly _menu As New MenuStrip()
    Private ReadOnly _status As New StatusStrip()
    Private ReadOnly _statusLabel As New ToolStripStatusLabel("Not connected")
    Private ReadOnly _grid As New RecordGrid() With {.Dock = DockStyle.Fill, .ReadOnly = True}
    ''' <summary>The tables of the record shown; the one chosen is shown in the grid.</summary>
    Private ReadOnly _tables As New ToolStripComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList, .AutoSize = False, .Width = 250}
    Private ReadOnly _login As New ClientLogin(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "FormsClient"))
    Private _connector As Connector
    Private _jobs As ClientJobs
    Private _host As ClientHost
    ''' <summary>The record shown in the grid (opened or new), the one Save and Delete act on.</summary>
    Private _record As MELVANIA.Data.IDataDocument
    Private ReadOnly _workFolder As String = Path.Combine(Path.GetTempPath(), "FormsClient")

    Public Sub New()
        Text = "Enterprise"
        Size = New Size(900, 600)
        Dim fileMenu As New ToolStripMenuItem("&File")
        fileMenu.DropDownItems.Add("&Login...", Nothing, Sub() Login(True))
        fileMenu.DropDownItems.Add("E&xit", Nothing, Sub() Close())
        Dim jobsMenu As New ToolStripMenuItem("&Jobs")
        jobsMenu.DropDownItems.Add("&Search...", Nothing, AddressOf SearchClick)
        jobsMenu.DropDownItems.Add("&Open record...", Nothing, AddressOf OpenRecordClick)
        jobsMenu.DropDownItems.Add("&New record...", Nothing, AddressOf NewRecordClick)
        jobsMenu.DropDownItems.Add("S&ave record", Nothing, AddressOf SaveRecordClick)
        jobsMenu.DropDownItems.Add("&Delete record", Nothing, AddressOf DeleteRecordClick)
        jobsMenu.DropDownItems.Add("&Validate case...", Nothing, AddressOf ValidateCaseClick)
        jobsMenu.DropDownItems.Add(New ToolStripSeparator())
        jobsMenu.DropDownItems.Add("&Import file...", Nothing, AddressOf ImportFileClick)
        jobsMenu.DropDownItems.Add("Check &out document...", Nothing, AddressOf CheckOutClick)
        jobsMenu.DropDownItems.Add("Check &in document...", Nothing, AddressOf CheckInClick)
        jobsMenu.DropDownItems.Add("&Export list to Excel...", Nothing, AddressOf ExportClick)
        jobsMenu.DropDownItems.Add("Convert to &PDF...", Nothing, AddressOf ConvertToPdfClick)
        jobsMenu.DropDownItems.Add("&Merge PDFs...", Nothing, AddressOf MergePdfsClick)
        jobsMenu.DropDownItems.Add("&Classify document (local)...", Nothing, AddressOf ClassifyLocalClick)
        jobsMenu.DropDownItems.Add("Classify document (&RabbitMQ)...", Nothing, AddressOf ClassifyRemoteClick)
        jobsMenu.DropDownItems.Add(New ToolStripSeparator())
        jobsMenu.DropDownItems.Add("Server &info", Nothing, AddressOf ServerInfoClick)
        _menu.Items.Add(fileMenu)
        _menu.Items.Add(jobsMenu)
        _status.Items.Add(_statusLabel)
        Controls.Add(_grid)
        Dim tableBar As New ToolStrip()
        tableBar.Items.AddRange({New ToolStripLabel("Table"), _tables, New ToolStripButton("Add row", Nothing, AddressOf AddRowClick)})
        Controls.Add(tableBar)
        AddHandler _tables.ComboBox.SelectionChangeCommitted, AddressOf TableChosen
        Controls.Add(_status)
        Controls.Add(_menu)
        MainMenuStrip = _menu
    End Sub

    Protected Overrides Sub OnShown(e As EventArgs)
        MyBase.OnShown(e)
        Login(False)
    End Sub

    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        Logout()
        MyBase.OnFormClosed(e)
    End Sub

    Private Sub Logout()
        If _connector Is Nothing Then Return
        _jobs?.Dispose()
        _jobs = Nothing
        _host = Nothing
        _connector.Disconnect()
        _connector.Dispose()
        _connector = Nothing
    End Sub

    ''' <summary>Connects with the saved settings; asks for them first when none are saved or when asked to.</summary>
    Private Sub Login(ask As Boolean)
        If ask OrElse _login.LoadSettings() Is Nothing Then
            Using form As New LoginForm(_login)
                If form.ShowDialog(Me) <> DialogResult.OK Then Return
            End Using
        End If
        Logout()
        Try
            _connector = _login.Connect(Me)
            _jobs = New ClientJobs(_connector)
            _host = New ClientHost(_connector)
            _host.Register()
            CytaRia.Common.CommonFunctions.DataProvider = New ClientDataProvider(_host)
        Catch ex As Exception
            _statusLabel.Text = "Not connected: " & ex.Message
        End Try
    End Sub

    Private Sub ConnectionStateChanged(connector As IConnector, connectionState As ConnectionState) Implements IConnectionStateChangedCallback.ConnectionStateChanged
        Dim data = connector.ConnectionData
        Dim text = connectionState.ToString() & If(data Is Nothing, "", String.Format(": {0}@{1} on {2}:{3}", data.Identity.User, data.Identity.Source, data.Host, data.Port))
        If InvokeRequired Then BeginInvoke(Sub() _statusLabel.Text = text) Else _statusLabel.Text = text
    End Sub

    Private Function Ask(title As String, prompt As String, value As String) As String
        Return Microsoft.VisualBasic.Interaction.InputBox(prompt, title, value)
    End Function

    Private Function Connected() As Boolean
        If _connector IsNot Nothing AndAlso _connector.IsConnected Then Return True
        MessageBox.Show(Me, "Not connected.", Text)
        Return False
    End Function

    Private Async Sub SearchClick(sender As Object, e As EventArgs)
        If Not Connected() Then Return
        Dim context = Ask("Search", "Context", "P6.K000")
        If context = "" Then Return
        Dim searchText = Ask("Search", "Text", "")
        Try
            Dim results = Await _connector.SearchAsync(searchText, context, CancellationToken.None)
            ShowRecord(Nothing)
            _grid.DataSource = results.Select(Function(r) New With {r.Context, r.Id, r.Value}).ToList()
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Search")
        End Try
    End Sub

    Private Sub OpenRecordClick(sender As Object, e As EventArgs)
        If Not Connected() Then Return
        Dim context = Ask("Open record", "Context", "P6.K000")
        If context = "" Then Return
        Dim key = Ask("Open record", "Key", "")
        Try
            ShowRecord(_connector.GetDataDocument(context, key, String.Empty))
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Open record")
        End Try
    End Sub

    Private Sub ShowRecord(record As MELVANIA.Data.IDataDocument)
        _record = record
        _grid.ShowRecord(record)
        _tables.Items.Clear()
        If record IsNot Nothing Then
            _tables.Items.AddRange(record.Data.Tables.Cast(Of DataTable)().Select(Function(t) t.TableName).ToArray())
            _tables.SelectedItem = record.Data.MainTableName
        End If
        Text = "Enterprise" & If(record Is Nothing, "", " - " & record.Context & " " & record.Id)
    End Sub

    ''' <summary>Shows the table chosen in the bar; the grid takes the keys again after the click in the bar.</summary>
    Private Sub TableChosen(sender As Object, e As EventArgs)
        _grid.CommitEdit()
        _grid.ShowTable(_record.Data.Tables(CStr(_tables.SelectedItem)))
        _grid.Focus()
    End Sub

    Private Sub AddRowClick(sender As Object, e As EventArgs)
        Run("Add row", AddressOf _grid.AddRow)
        _grid.Focus()
    End Sub

    ''' <summary>Runs a job and tells its failure in a message box.</summary>
    Private Sub Run(title As String, job As Action)
        If Not Connected() Then Return
        Try
            job()
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, title)
        End Try
    End Sub

    Private Sub NewRecordClick(sender As Object, e As EventArgs)
        Run("New record", Sub()
                              Dim context = Ask("New record", "Context", "P6.K000")
                              If context <> "" Then ShowRecord(_jobs.NewRecord(context))
                          End Sub)
    End Sub

    Private Sub SaveRecordClick(sender As Object, e As EventArgs)
        Run("Save record", Sub()
                               If _record Is Nothing Then Throw New InvalidOperationException("No record is open.")
                               _grid.CommitEdit()
                               ShowRecord(_jobs.SaveRecord(_record))
                           End Sub)
    End Sub

    Private Sub DeleteRecordClick(sender As Object, e As EventArgs)
        Run("Delete record", Sub()
                                 If _record Is Nothing Then Throw New InvalidOperationException("No record is open.")
                                 If MessageBox.Show(Me, "Delete " & _record.Context & " " & _record.Id & "?", "Delete record", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Return
                                 _jobs.DeleteRecord(_record)
                                 ShowRecord(Nothing)
                             End Sub)
    End Sub

    ''' <summary>Validates the P6.AKTE record with the case rules and tells their messages through the host (IUserInteractionProvider).</summary>
    Private Sub ValidateCaseClick(sender As Object, e As EventArgs)
        Run("Validate case", Sub()
                                 Dim key = Ask("Validate case", "P6.AKTE key", If(_record IsNot Nothing AndAlso _record.Context = "P6.AKTE", _record.Id, ""))
                                 If key = "" Then Return
                                 Using document = _host.ReadDocument("P6.AKTE", key)
                                     If document Is Nothing Then Throw New InvalidOperationException("There is no case " & key & ".")
                                     Dim messages = ClientJobs.ValidateCase(_host, _connector.ConnectionData.Identity.Source, Globalization.CultureInfo.CurrentUICulture.TwoLetterISOLanguageName, DirectCast(document.MainTable.GetRow(0), PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow))
                                     DirectCast(_host, CytaRia.Contracts.IUserInteractionProvider).MessageBox(If(messages.Count = 0, "The case is valid.", String.Join(Environment.NewLine, messages)), "Validate case " & key)
                                 End Using
                             End Sub)
    End Sub

    ''' <summary>Hands a file to the desktop's program for its type; tells the path where there is none.</summary>
    Private Sub OpenFile(title As String, file As String)
        Try
            Process.Start(file)
        Catch ex As Exception
            MessageBox.Show(Me, file, title)
        End Try
    End Sub

    Private Sub ImportFileClick(sender As Object, e As EventArgs)
        Run("Import file", Sub()
                               Using dialog As New OpenFileDialog()
                                   If dialog.ShowDialog(Me) <> DialogResult.OK Then Return
                                   Dim id = _jobs.ImportFile(dialog.FileName)
                                   ShowRecord(_connector.GetDataDocument("P6.DOVE", id, String.Empty))
                                   OpenFile("Import file", _jobs.GetContent(id, _workFolder))
                               End Using
                           End Sub)
    End Sub

    Private Function AskDocumentKey(title As String) As String
        Return Ask(title, "P6.DOVE key", If(_record IsNot Nothing AndAlso _record.Context = "P6.DOVE", _record.Id, ""))
    End Function

    Private Sub CheckOutClick(sender As Object, e As EventArgs)
        Run("Check out", Sub()
                             Dim id = AskDocumentKey("Check out")
                             If id <> "" Then OpenFile("Check out", _jobs.CheckOut(id, _workFolder))
                         End Sub)
    End Sub

    Private Sub CheckInClick(sender As Object, e As EventArgs)
        Run("Check in", Sub()
                            Dim id = AskDocumentKey("Check in")
                            If id = "" Then Return
                            Using dialog As New OpenFileDialog() With {.InitialDirectory = _workFolder}
                                If dialog.ShowDialog(Me) <> DialogResult.OK Then Return
                                _jobs.CheckIn(id, dialog.FileName)
                            End Using
                            MessageBox.Show(Me, "Checked in.", "Check in")
                        End Sub)
    End Sub

    ''' <summary>The grid's list as a table: the record's table, or the search results' rows.</summary>
    Private Function GridList() As DataTable
        Dim list = TryCast(_grid.DataSource, DataTable)
        If list IsNot Nothing OrElse _grid.DataSource Is Nothing Then Return list
        list = New DataTable("LIST")
        For Each column As DataGridViewColumn In _grid.Columns
            list.Columns.Add(column.DataPropertyName)
        Next
        For Each row As DataGridViewRow In _grid.Rows
            list.Rows.Add(row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value).ToArray())
        Next
        Return list
    End Function

    Private Sub ExportClick(sender As Object, e As EventArgs)
        Dim list = GridList()
        If list Is Nothing Then
            MessageBox.Show(Me, "No list is shown.", "Export")
            Return
        End If
        Using dialog As New SaveFileDialog() With {.Filter = "Excel (*.xlsx)|*.xlsx", .FileName = "List.xlsx"}
            If dialog.ShowDialog(Me) <> DialogResult.OK Then Return
            Try
                ClientJobs.ExportList(list, dialog.FileName)
                OpenFile("Export", dialog.FileName)
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, "Export")
            End Try
        End Using
    End Sub

    Private Sub ConvertToPdfClick(sender As Object, e As EventArgs)
        Using open As New OpenFileDialog() With {.Title = "Document to convert"},
              save As New SaveFileDialog() With {.Filter = "PDF (*.pdf)|*.pdf"}
            If open.ShowDialog(Me) <> DialogResult.OK Then Return
            save.FileName = Path.GetFileNameWithoutExtension(open.FileName) & ".pdf"
            If save.ShowDialog(Me) <> DialogResult.OK Then Return
            Try
                ClientJobs.ConvertToPdf(open.FileName, save.FileName)
                OpenFile("Convert to PDF", save.FileName)
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, "Convert to PDF")
            End Try
        End Using
    End Sub

    Private Sub MergePdfsClick(sender As Object, e As EventArgs)
        Using open As New OpenFileDialog() With {.Filter = "PDF (*.pdf)|*.pdf", .Multiselect = True, .Title = "PDFs to merge"},
              save As New SaveFileDialog() With {.Filter = "PDF (*.pdf)|*.pdf", .FileName = "Merged.pdf"}
            If open.ShowDialog(Me) <> DialogResult.OK OrElse save.ShowDialog(Me) <> DialogResult.OK Then Return
            Try
                Dim leftOut = ClientJobs.MergePdfs(open.FileNames, save.FileName)
                If leftOut.Count > 0 Then MessageBox.Show(Me, "Left out:" & Environment.NewLine & String.Join(Environment.NewLine, leftOut), "Merge PDFs")
                OpenFile("Merge PDFs", save.FileName)
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, "Merge PDFs")
            End Try
        End Using
    End Sub

    Private Sub ClassifyLocalClick(sender As Object, e As EventArgs)
        Using model As New OpenFileDialog() With {.Filter = "Classifier model (*.model)|*.model", .Title = "Model (its DOCL data set .xml beside it)"},
              document As New OpenFileDialog() With {.Title = "Document to classify"}
            If model.ShowDialog(Me) <> DialogResult.OK OrElse document.ShowDialog(Me) <> DialogResult.OK Then Return
            Try
                Dim result = ClientJobs.ClassifyLocal(model.FileName, document.FileName)
                MessageBox.Show(Me, If(result.ErrorMessages.Count > 0, String.Join(Environment.NewLine, result.ErrorMessages), result.ClassName), "Classify document")
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, "Classify document")
            End Try
        End Using
    End Sub

    Private Sub ClassifyRemoteClick(sender As Object, e As EventArgs)
        Dim server = Ask("Classify document", "RabbitMQ server (host:port)", "localhost:5672")
        If server = "" Then Return
        Dim user = Ask("Classify document", "RabbitMQ user", "guest")
        Dim password = Ask("Classify document", "RabbitMQ password", "guest")
        Dim docl = Ask("Classify document", "Classifier (P6.DOCL key)", "")
        Dim dove = AskDocumentKey("Classify document")
        Try
            MessageBox.Show(Me, ClientJobs.ClassifyRemote(server, user, password, docl, dove).Text, "Classify document")
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Classify document")
        End Try
    End Sub

    Private Sub ServerInfoClick(sender As Object, e As EventArgs)
        If Not Connected() Then Return
        MessageBox.Show(Me, _connector.Connection.GetServerInfo(Nothing), "Server info")
    End Sub
End Class
