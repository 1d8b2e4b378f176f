Imports System.IO
Imports Int01Clt

Namespace My

    ''' <summary>
    ''' The client settings of Int01Clt: loaded at start, saved at exit.
    ''' </summary>
    Partial Friend Class MyApplication

        Private _settingsFile As String

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "FormsClient")
            Directory.CreateDirectory(folder)
            _settingsFile = Path.Combine(folder, "FormsClient.config")
            If Not File.Exists(_settingsFile) Then File.WriteAllText(_settingsFile, "<?xml version=""1.0"" encoding=""utf-8""?><configuration></configuration>")
            AlgCls.allSettings = New ApplicationSettings("FormsClient", False)
            AlgCls.allSettings.pathSettings.SetPaths(Global.System.Windows.Forms.Application.ExecutablePath, Global.System.Windows.Forms.Application.StartupPath, folder, folder, folder)
            AlgCls.allSettings.LoadAppSettings(_settingsFile)
        End Sub

        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
            ' The user settings (userSettingsDataSet) come from InitSettings after a login through Int01Clt; without them
            ' SaveAppSettings writes the file's sections only.
            AlgCls.allSettings?.SaveAppSettings(_settingsFile, True, True)
        End Sub

    End Class
End Namespace
