' Sets up connection-settings collection storage with the default address and credential storage
' factories. The handler overload runs the parameterless constructor first, so both factories
' exist before the handler is assigned.
Namespace Settings
    Public Class DefaultConnectionSettingsCollectionStorage
        Inherits ConnectionSettingsCollectionStorage

        Sub New()
            MyBase.New()

            AddressSettingsCollectionStorageFactory = New DefaultAddressSettingsCollectionStorageFactory()
            CredentialSettingsCollectionStorageFactory = New DefaultCredentialSettingsCollectionStorageFactory()

        End Sub

        Public Sub New(ByVal settingsChangedHandler As IO.SettingsProvider.Handlers.ISettingsChangedHandler(Of IConnectionSettingsCollection))

            Me.New()

            MyBase.SettingsChangedHandler = settingsChangedHandler

        End Sub

    End Class
End Namespace
