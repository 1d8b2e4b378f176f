Imports System.IO
Imports MELVANIA.Connect
Imports MELVANIA.Connect.Settings

''' <summary>
''' The login of the program: the connection settings saved through MELVANIA.Connect's settings storage
''' (ServerAddress.xml and ServerCredentials.xml in one folder), and a Connector made from them by the ConnectorFactory.
''' </summary>
Public Class ClientLogin

    Private ReadOnly _folder As String

    Public Sub New(folder As String)
        _folder = folder
        Directory.CreateDirectory(folder)
    End Sub

    Private Function CreateStorage() As ConnectionSettingsCollectionStorage
        Return New ConnectionSettingsCollectionStorage() With {
            .AddressSettingsCollectionStorageFactory = New DelegateAddressSettingsCollectionStorageFactory(Of XmlAddressSettingsCollectionStorage)(
                Function() New XmlAddressSettingsCollectionStorage(Path.Combine(_folder, XmlAddressSettingsCollectionStorage.DefaultFileName)) With {.IsSaveWatcherEnabled = False}),
            .CredentialSettingsCollectionStorageFactory = New DelegateCredentialSettingsCollectionStorageFactory(Of XmlCredentialSettingsCollectionStorage)(
                Function() New XmlCredentialSettingsCollectionStorage(Path.Combine(_folder, XmlCredentialSettingsCollectionStorage.DefaultFileName)) With {.IsSaveWatcherEnabled = False})
        }
    End Function

    ''' <summary>The saved default settings, or Nothing when none are saved.</summary>
    Public Function LoadSettings() As IConnectionSettings
        Using storage = CreateStorage()
            Return storage.Load().GetDefaultConnectionSettings()
        End Using
    End Function

    ''' <summary>Saves the settings, in place of the saved ones (under their ids) where some are saved.</summary>
    Public Sub SaveSettings(host As String, port As Integer, firm As String, user As String, password As String)
        Dim secure = MELVANIA.Security.SecureString.ConvertToSecureString(password)
        Dim saved = LoadSettings()
        Using storage = CreateStorage()
            storage.UpdateAndSaveConnectionSettings(New ConnectionData(host, port, New Identity(user, secure, firm, "de-DE")) With {.ConnectionSettingsRelation = saved?.ToConnectionSettingsRelation()}.ToConnectionSettings())
        End Using
    End Sub

    ''' <summary>Creates the Connector from the saved settings and connects it; the callback hears the connection state.</summary>
    Public Function Connect(callback As IConnectionStateChangedCallback) As Connector
        Dim connector = ConnectorFactory.CreateBySettings(LoadSettings())
        connector.ConnectionStateChangedCallback = callback
        Try
            connector.Connect()
        Catch
            connector.Dispose()
            Throw
        End Try
        ' The client state of Int01Clt (FileActions and the settings) works on the logged-in firm and identity.
        Dim identity = connector.Connection.Identity
        Int01Clt.AlgCls.Identity(identity.Firm) = identity
        If Int01Clt.AlgCls.allSettings IsNot Nothing Then Int01Clt.AlgCls.allSettings.Firm = identity.Firm
        Return connector
    End Function

End Class
