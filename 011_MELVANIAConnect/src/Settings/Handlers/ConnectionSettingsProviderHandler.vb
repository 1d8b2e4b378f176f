' Binds the generic settings-changed handler base to address settings collections and connection
' settings collections. The connection handler overrides SettingsChanged and enumerates the
' changed items.
Imports MELVANIA.IO.SettingsProvider.Handlers

Namespace Settings.Handlers
#Region "Settings Changed Handler"

Public Class AddressSettingsProviderSourceChangedHandler
    Inherits SettingsChangedHandlerBase(Of IAddressSettingsCollection)

End Class

Public Class ConnectionSettingsCollectionChangedHandler
    Inherits SettingsChangedHandlerBase(Of IConnectionSettingsCollection)


    Protected Overrides Sub SettingsChanged(connectionSettingsItems As IConnectionSettingsCollection)
        For Each item In connectionSettingsItems
        Next
    End Sub

End Class


#End Region
End Namespace
