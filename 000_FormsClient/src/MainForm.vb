''' <summary>
''' The main window: the shortest shell that creates the parts' real classes and sets them going.
''' </summary>
Public Class MainForm
    Inherits Form

    Private ReadOnly _menu As New MenuStrip()
    Private ReadOnly _status As New StatusStrip()
    Private ReadOnly _statusLabel As New ToolStripStatusLabel("Not connected")

    Public Sub New()
        Text = "Enterprise"
        Size = New Size(900, 600)
        Dim fileMenu As New ToolStripMenuItem("&File")
        fileMenu.DropDownItems.Add("E&xit", Nothing, Sub() Close())
        _menu.Items.Add(fileMenu)
        _status.Items.Add(_statusLabel)
        Controls.Add(_status)
        Controls.Add(_menu)
        MainMenuStrip = _menu
    End Sub
End Class
