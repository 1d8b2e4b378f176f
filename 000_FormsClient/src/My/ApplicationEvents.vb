Imports System.IO

Namespace My

    ''' <summary>
    ''' The client settings of Int01Clt: loaded at start, saved at exit.
    ''' </summary>
    Partial Friend Class MyApplication

        Private _settingsFile As String

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            _settingsFile = ClientSettings.Load(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "FormsClient"))
        End Sub

        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
            ClientSettings.Save(_settingsFile)
        End Sub

    End Class
End Namespace
