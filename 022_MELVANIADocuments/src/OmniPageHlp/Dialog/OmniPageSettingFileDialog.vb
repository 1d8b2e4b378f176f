' Lets the user pick the OCR settings file (*.sts) whose path is kept in the user settings. The
' constructor shows the stored path, Browse (also reached by Ctrl+O) replaces it from a file
' picker, and the text turns gray while it names no existing file. Only OK writes the text back
' and saves the settings, so any other way of closing leaves them unchanged.
Imports System.IO

Namespace OmniPageHlp.Dialog
Friend Class OmniPageSettingFileDialog

    Public Sub New()
        InitializeComponent()
        txtPath.Text = My.Settings.OmniPageSetting
        ' Defaults the result to Cancel, so closing with the window button or with Cancel reports
        ' Cancel; only Ok_Click switches it to OK.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim bContinue As Boolean = True

        Dim oFileDialog As New OpenFileDialog()
        oFileDialog.Multiselect = False
        oFileDialog.Title = Me.Text
        oFileDialog.Filter = My.Resources.OmniPageSettingFileLoadDesc & " (*.sts)|*sts"

        ' Preselects the current text so the picker shows the file already chosen.
        oFileDialog.FileName = txtPath.Text
        ' With a path, the browser opens in that file's folder (a drive root, which has none, opens
        ' in itself); with none, or with text that is no valid path, it starts in the user's
        ' documents folder.
        Select Case String.IsNullOrEmpty(txtPath.Text)
            Case True
                If bContinue Then oFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Case Else
                Try
                    oFileDialog.InitialDirectory = If(Directory.GetParent(txtPath.Text)?.FullName, txtPath.Text)
                Catch ex As Exception When TypeOf ex Is ArgumentException OrElse TypeOf ex Is NotSupportedException
                    oFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                End Try
        End Select

        If oFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then txtPath.Text = oFileDialog.FileName
        oFileDialog.Dispose()
    End Sub

    Private Sub Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' The text is stored as typed, even while it is gray, so an empty or missing path can be
        ' saved.
        My.Settings.OmniPageSetting = txtPath.Text
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub Path_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPath.TextChanged
        Dim bContiune As Boolean = True

        ' The Select compares this condition with bContiune, which is always True. Whitespace-only
        ' text or a path with no file shows gray, and an existing file shows black.
        Select Case Not String.IsNullOrEmpty(txtPath.Text.Trim) AndAlso File.Exists(txtPath.Text)
            Case bContiune
                txtPath.ForeColor = Color.Black
            Case Else
                txtPath.ForeColor = Color.Gray
        End Select
    End Sub

    Private Sub OmniPageSettingFileDialog_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim bContiune As Boolean = True
        Select Case e.Control
            Case bContiune
                Select Case e.KeyCode
                    Case Keys.O
                        Browse_Click(sender, New EventArgs())
                End Select
        End Select
    End Sub
End Class
End Namespace
