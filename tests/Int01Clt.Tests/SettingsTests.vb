Imports System.IO
Imports Int01Clt
Imports Xunit

Public Class ApplicationSettingsTests

    <Fact>
    Public Sub LoadAppSettings_AddsMissingSectionsAndSaveWritesThemBack()
        Dim dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        Dim file = Path.Combine(dir, "client.config")
        IO.File.WriteAllText(file, "<?xml version=""1.0"" encoding=""utf-8""?><configuration></configuration>")
        Try
            Dim settings As New ApplicationSettings("Int01Clt.Tests", False)
            AlgCls.allSettings = settings
            ' The shell sets the program and user folders before loading.
            settings.pathSettings.SetPaths(dir, dir, dir, dir, dir)
            ' A file without PathSettings: the sections are added and the call answers False.
            Dim loaded = settings.LoadAppSettings(file)
            Assert.True(settings.LastError Is Nothing, settings.LastError)
            Assert.False(loaded)
            settings.generalSettings.Firm = "PAT"
            settings.generalSettings.LastUser = "mueller"
            settings.pathSettings.WorkStation = "WS07"
            settings.pathSettings.Paths("TMP").Path = "/data/tmp"
            settings.SaveAppSettings(file, True, True)

            Dim again As New ApplicationSettings("Int01Clt.Tests", False)
            AlgCls.allSettings = again
            again.pathSettings.SetPaths(dir, dir, dir, dir, dir)
            Assert.True(again.LoadAppSettings(file), again.LastError)
            Assert.Equal("PAT", again.generalSettings.Firm)
            Assert.Equal("mueller", again.generalSettings.LastUser)
            ' PathSettings: the default items and the changed one come back from the file.
            Assert.Equal("WS07", again.pathSettings.WorkStation)
            Assert.Equal("/data/tmp", again.pathSettings.PathAbsolute(PathSetting.enumPathID.TMP))
            Assert.Equal(".\Templates", again.pathSettings.Path(PathSetting.enumPathID.TPL))
            ' An unknown id raises the localized error that names it.
            Dim ex = Assert.Throws(Of Exception)(Function() again.pathSettings.PathAbsolute("NONE"))
            Assert.Contains("'NONE'", ex.Message)
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub


    <Fact>
    Public Sub UpdateUserSettings_DecodesTheOptionsOfTheNewUser()
        Dim settings As New ApplicationSettings("Int01Clt.Tests", False)
        AlgCls.allSettings = settings
        settings.UpdateUserSettings(UserData("first"))
        Assert.Equal("first", settings.InternContextSpecific.Tables("Opt").Rows(0)("Name"))
        settings.UpdateUserSettings(UserData("second"))
        Assert.Equal("second", settings.InternContextSpecific.Tables("Opt").Rows(0)("Name"))
        ' Stored again as SaveAppSettings does: a non-ASCII value comes back unchanged.
        settings.InternContextSpecific.Tables("Opt").Rows(0)("Name") = "K" & ChrW(&HF6) & "ln"
        settings.InternContextSpecific = settings.InternContextSpecific
        settings.UpdateUserSettings(settings.userSettingsDataSet)
        Assert.Equal("K" & ChrW(&HF6) & "ln", settings.InternContextSpecific.Tables("Opt").Rows(0)("Name"))
    End Sub

    ''' <summary>User settings whose start settings hold one option row, encoded as the client stores it.</summary>
    Private Shared Function UserData(ByVal optionName As String) As DataSet
        Dim options As New DataSet("Options")
        options.Tables.Add("Opt").Columns.Add("Name")
        options.Tables("Opt").Rows.Add(optionName)
        Dim ds As New DataSet
        For Each name In {"USERPSWDST01", "USERPSWDST02", "USERPSWDST03", "USERPSWDST04"}
            ds.Tables.Add(name).Columns.Add("PKEY")
        Next
        ds.Tables("USERPSWDST03").Columns.Add("ContextSpecific")
        ds.Tables("USERPSWDST03").Rows.Add("1", Convert.ToBase64String(Text.Encoding.ASCII.GetBytes(options.GetXml)))
        Return ds
    End Function

    <Fact>
    Public Sub UpdateConfigKey_WritesSizesAsWidthThenHeight()
        Dim dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        Dim file = Path.Combine(dir, "client.config")
        IO.File.WriteAllText(file, "<?xml version=""1.0"" encoding=""utf-8""?><configuration></configuration>")
        ' UpdateConfigKey also writes the AppDomain config file, here the test assembly's.
        Dim hostConfig = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile
        IO.File.Copy(hostConfig, hostConfig & ".bak", True)
        Try
            Dim settings As New ApplicationSettings("Int01Clt.Tests", False)
            AlgCls.allSettings = settings
            settings.pathSettings.SetPaths(dir, dir, dir, dir, dir)
            settings.LoadAppSettings(file)
            settings.SaveAppSettings(file, True, True)
            settings.UpdateConfigKey("GeneralSettings", "FormSize", New Drawing.Size(800, 600))

            Dim again As New ApplicationSettings("Int01Clt.Tests", False)
            AlgCls.allSettings = again
            again.pathSettings.SetPaths(dir, dir, dir, dir, dir)
            again.LoadAppSettings(file)
            Assert.Equal(New Drawing.Size(800, 600), again.generalSettings.FormSize)
        Finally
            IO.File.Copy(hostConfig & ".bak", hostConfig, True)
            IO.File.Delete(hostConfig & ".bak")
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub Path_SetterChangesTheStoredItem()
        Dim dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        Dim file = Path.Combine(dir, "client.config")
        IO.File.WriteAllText(file, "<?xml version=""1.0"" encoding=""utf-8""?><configuration></configuration>")
        Try
            Dim settings As New ApplicationSettings("Int01Clt.Tests", False)
            AlgCls.allSettings = settings
            settings.pathSettings.SetPaths(dir, dir, dir, dir, dir)
            settings.LoadAppSettings(file)
            settings.pathSettings.Path(PathSetting.enumPathID.TPL) = "/data/templates"
            Assert.Equal("/data/templates", settings.pathSettings.Path(PathSetting.enumPathID.TPL))
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub

End Class

Public Class GeneralSettingsTests

    <Fact>
    Public Sub Context_FallsBackToTheFirmsFirstKnownRootContext()
        Dim settings As New ApplicationSettings("Int01Clt.Tests", False)
        AlgCls.allSettings = settings
        settings.firmsSettings.Add("PAT", "Schema PAT", {"XX.UNKNOWN", "PA.AKTE", "PA.ADRS"}, Nothing,
                                   FirmsSetting.Alignment.NONE, FirmsSetting.ImageLayout.NONE)
        settings.ContextSettings.Add("PA.AKTE", "Akten", "Akte", "", PatConstants.enumContextType.ROOT)
        settings.ContextSettings.Add("PA.ADRS", "Adressen", "Adresse", "PA.AKTE", PatConstants.enumContextType.ROOT)
        settings.Firm = "PAT"

        settings.Context = "PA.ADRS"
        Assert.Equal("PA.ADRS", settings.Context)
        ' PS.AUTOMAIL is never the start context: the first context of the firm that is known wins.
        settings.Context = "PS.AUTOMAIL"
        Assert.Equal("PA.AKTE", settings.Context)
        settings.Firm = "OTHER"
        Assert.Null(settings.Context)

        Assert.True(settings.firmsSettings.ExistsContext("PAT", "PA.ADRS"))
        Assert.Equal("PA.AKTE", settings.ContextSettings.ReferenceContext("PA.ADRS"))
        Assert.Equal("PA.AKTE", settings.ContextSettings.ReferenceContext("PA.AKTE"))
        Assert.Equal("XX.UNKNOWN", settings.ContextSettings.ContextDescription("XX.UNKNOWN"))
        Assert.Equal("[unknown document]", settings.ContextSettings.ContextDescriptionSingle(""))
    End Sub

End Class
