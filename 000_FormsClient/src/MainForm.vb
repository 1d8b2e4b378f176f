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
    Private ReadOnly _grid As New DataGridView() With {.Dock = DockStyle.Fill, .ReadOnly = True}
    Private ReadOnly _login As New ClientLogin(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "FormsClient"))
    Private _connector As Connector

    Public Sub New()
        Text = "Enterprise"
        Size = New Size(900, 600)
        Dim fileMenu As New ToolStripMenuItem("&File")
        fileMenu.DropDownItems.Add("&Login...", Nothing, Sub() Login(True))
        fileMenu.DropDownItems.Add("E&xit", Nothing, Sub() Close())
        Dim jobsMenu As New ToolStripMenuItem("&Jobs")
        jobsMenu.DropDownItems.Add("&Search...", Nothing, AddressOf SearchClick)
        jobsMenu.DropDownItems.Add("&Open record...", Nothing, AddressOf OpenRecordClick)
        jobsMenu.DropDownItems.Add("Server &info", Nothing, AddressOf ServerInfoClick)
        _menu.Items.Add(fileMenu)
        _menu.Items.Add(jobsMenu)
        _status.Items.Add(_statusLabel)
        Controls.Add(_grid)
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
            Dim data = _connector.GetDocument(context, key)
            _grid.DataSource = data.Tables(0)
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Open record")
        End Try
    End Sub

    Private Sub ServerInfoClick(sender As Object, e As EventArgs)
        If Not Connected() Then Return
        MessageBox.Show(Me, _connector.Connection.GetServerInfo(Nothing), "Server info")
    End Sub
End Class
