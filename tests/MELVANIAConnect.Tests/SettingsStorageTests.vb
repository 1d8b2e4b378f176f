Imports System.IO
Imports System.Security
Imports MELVANIA.Connect.Settings
Imports Xunit

Public Class SettingsStorageTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "MELVANIAConnectTests", Guid.NewGuid().ToString("N"))
    Private ReadOnly _addressFile As String = Path.Combine(_folder, XmlAddressSettingsCollectionStorage.DefaultFileName)
    Private ReadOnly _credentialFile As String = Path.Combine(_folder, XmlCredentialSettingsCollectionStorage.DefaultFileName)

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>The default storage, but on ServerAddress.xml and ServerCredentials.xml in a test folder.</summary>
    Private Function CreateStorage() As ConnectionSettingsCollectionStorage
        Return New ConnectionSettingsCollectionStorage() With {
            .AddressSettingsCollectionStorageFactory = New DelegateAddressSettingsCollectionStorageFactory(Of XmlAddressSettingsCollectionStorage)(
                Function() New XmlAddressSettingsCollectionStorage(_addressFile) With {.IsSaveWatcherEnabled = False}),
            .CredentialSettingsCollectionStorageFactory = New DelegateCredentialSettingsCollectionStorageFactory(Of XmlCredentialSettingsCollectionStorage)(
                Function() New XmlCredentialSettingsCollectionStorage(_credentialFile) With {.IsSaveWatcherEnabled = False})
        }
    End Function

    Private Shared Function Secure(text As String) As SecureString
        Dim result As New SecureString()
        For Each c In text
            result.AppendChar(c)
        Next
        Return result
    End Function

    <Fact>
    Public Sub ConnectionSettingsAreSavedToBothFilesWithTheirPasswordEncryptedAndLoadBack()
        Dim data = New ConnectionData("pws-host", 8085, New Identity("mdxt", Secure("s3cret!"), "FIRM1", "de-DE"))
        Using storage = CreateStorage()
            Assert.True(storage.UpdateAndSaveConnectionSettings(data.ToConnectionSettings()))
        End Using

        Dim credentialXml = System.IO.File.ReadAllText(_credentialFile)
        Assert.Contains("<Name>mdxt</Name>", credentialXml)
        Assert.DoesNotContain("s3cret!", credentialXml)
        Assert.Contains("net.tcp://pws-host:8085/PatWinService/PatWinServiceWCF", System.IO.File.ReadAllText(_addressFile))

        Using storage = CreateStorage()
            Dim loaded = storage.Load().ToConnectionData()
            Assert.Equal("pws-host", loaded.Host)
            Assert.Equal("FIRM1", loaded.Identity.Source)
            Assert.Equal("s3cret!", MELVANIA.Security.SecureString.ConvertToString(loaded.Identity.Password))
            Assert.True(New IConnectionDataEqualityComparer().Equals(data, loaded))
        End Using
    End Sub

    <Fact>
    Public Sub AnAddressFileOfTheOlderOneItemFormatIsTakenOverAndRewritten()
        System.IO.File.WriteAllText(_addressFile,
            "<?xml version=""1.0""?><AddressSettings><Address>net.tcp://old-host:8085/PatWinService/PatWinServiceWCF</Address></AddressSettings>")

        Using storage = CreateStorage()
            Dim items = storage.Load()
            Dim settings = Assert.Single(items)
            Assert.Equal("old-host", settings.AddressSettings.GetHost())
            Assert.False(String.IsNullOrEmpty(settings.AddressSettings.Id))
            Assert.Equal(settings.CredentialSettings.Id, Assert.Single(settings.AddressSettings.References))
        End Using

        Dim rewritten = System.IO.File.ReadAllText(_addressFile)
        Assert.Contains("<DefaultId>", rewritten)
        Assert.Contains("old-host", rewritten)
    End Sub

    <Fact>
    Public Sub ADefaultIdNamingNoEntryIsRepaired()
        Using storage = CreateStorage()
            storage.UpdateAndSaveConnectionSettings(New ConnectionData("h", 8085, New Identity("u", Secure("p"), "S")).ToConnectionSettings())
        End Using
        Dim xml = System.IO.File.ReadAllText(_credentialFile)
        Dim start = xml.IndexOf("<DefaultId>") + "<DefaultId>".Length
        Dim id = xml.Substring(start, xml.IndexOf("</DefaultId>") - start)
        System.IO.File.WriteAllText(_credentialFile, xml.Replace("<DefaultId>" & id & "</DefaultId>", "<DefaultId>nowhere</DefaultId>"))

        Using storage = CreateStorage()
            Dim items = storage.Load()
            Assert.Equal(id, items.DefaultSettingsRelation.CredentialSettingsId)
        End Using
        Assert.Contains("<DefaultId>" & id & "</DefaultId>", System.IO.File.ReadAllText(_credentialFile))
    End Sub

    <Fact>
    Public Sub AOneLetterCultureOfAStoredLoginIsCorrectedAndSaved()
        Using storage = CreateStorage()
            storage.UpdateAndSaveConnectionSettings(New ConnectionData("h", 8085, New Identity("u", Secure("p"), "S", "de-DE")).ToConnectionSettings())
        End Using
        System.IO.File.WriteAllText(_credentialFile, System.IO.File.ReadAllText(_credentialFile).Replace("<CultureName>de-DE</CultureName>", "<CultureName>E</CultureName>"))

        Using storage = CreateStorage()
            Assert.Equal(New MELVANIA.TelteRiaCultureInfo().GetTelteRiaCultureBySingleCharCulture("E"), storage.Load().ToConnectionData().Identity.CultureName)
        End Using
        Assert.DoesNotContain("<CultureName>E</CultureName>", System.IO.File.ReadAllText(_credentialFile))
    End Sub

End Class
