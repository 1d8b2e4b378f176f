Imports MELVANIA.Connect.Settings

''' <summary>
''' The login window: server host, port, firm, user and password. OK saves them through the ClientLogin.
''' </summary>
Public Class LoginForm
    Inherits Form

    Private ReadOnly _host As New TextBox() With {.Text = "localhost"}
    Private ReadOnly _port As New TextBox() With {.Text = "8085"}
    Private ReadOnly _firm As New TextBox()
    Private ReadOnly _user As New TextBox()
    Private ReadOnly _password As New TextBox() With {.UseSystemPasswordChar = True}
    Private ReadOnly _login As ClientLogin

    Public Sub New(login As ClientLogin)
        _login = login
        ' The saved settings, where there are some.
        Dim saved = login.LoadSettings()?.ToConnectionData()
        If saved IsNot Nothing Then
            _host.Text = saved.Host
            _port.Text = CStr(saved.Port)
            _firm.Text = saved.Identity.Source
            _user.Text = saved.Identity.User
            _password.Text = MELVANIA.Security.SecureString.ConvertToString(saved.Identity.Password)
        End If

        Text = "Login"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(300, 200)
        Dim layout As New TableLayoutPanel() With {.Dock = DockStyle.Fill, .ColumnCount = 2}
        For Each item In {("Server", _host), ("Port", _port), ("Firm", _firm), ("User", _user), ("Password", _password)}
            layout.Controls.Add(New Label() With {.Text = item.Item1, .AutoSize = True})
            item.Item2.Width = 180
            layout.Controls.Add(item.Item2)
        Next
        Dim ok As New Button() With {.Text = "OK", .DialogResult = DialogResult.OK}
        AddHandler ok.Click, AddressOf OkClick
        Dim cancel As New Button() With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        layout.Controls.Add(ok)
        layout.Controls.Add(cancel)
        Controls.Add(layout)
        AcceptButton = ok
        CancelButton = cancel
    End Sub

    Private Sub OkClick(sender As Object, e As EventArgs)
        _login.SaveSettings(_host.Text, CInt(_port.Text), _firm.Text, _user.Text, _password.Text)
    End Sub
End Class
