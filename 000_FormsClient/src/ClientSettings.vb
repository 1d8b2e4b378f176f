Imports System.IO
Imports Int01Clt

''' <summary>
''' The client settings of Int01Clt (ApplicationSettings) in a folder of the program: loaded at start, saved at exit.
''' </summary>
Public Class ClientSettings

    ''' <summary>Loads the settings file of the folder into AlgCls.allSettings and gives its path.</summary>
    Public Shared Function Load(folder As String) As String
        Directory.CreateDirectory(folder)
        Dim settingsFile = Path.Combine(folder, "FormsClient.config")
        If Not File.Exists(settingsFile) Then File.WriteAllText(settingsFile, "<?xml version=""1.0"" encoding=""utf-8""?><configuration></configuration>")
        AlgCls.allSettings = New ApplicationSettings("FormsClient", False)
        AlgCls.allSettings.pathSettings.SetPaths(Global.System.Windows.Forms.Application.ExecutablePath, Global.System.Windows.Forms.Application.StartupPath, folder, folder, folder)
        AlgCls.allSettings.LoadAppSettings(settingsFile)
        Return settingsFile
    End Function

    ''' <summary>
    ''' The user settings (userSettingsDataSet) come from InitSettings after a login through Int01Clt; without them
    ''' SaveAppSettings writes the file's sections only.
    ''' </summary>
    Public Shared Sub Save(settingsFile As String)
        AlgCls.allSettings?.SaveAppSettings(settingsFile, True, True)
    End Sub

End Class
