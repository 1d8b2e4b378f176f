' Stores server credential collections as XML. It adds a user settings path and a local settings
' path to the base search paths. When loaded credentials have an empty or one-character culture
' name, it repairs the name and saves the collection once. If no writable path is set, or the set
' path is the local default, CanSave switches to the first other writable path.
Imports MELVANIA.Connect.Core
Imports MELVANIA.Connect.Settings.Handlers
Imports MELVANIA.Connect.Settings
Imports MELVANIA.Core.SettingsProvider
Imports MELVANIA.Core.SettingsProvider.Handlers
Imports MELVANIA.Diagnostics.Logging
Namespace Settings
#Region "Credential Setting Collection"

Public Class XmlCredentialSettingsCollectionStorage
    Inherits XmlConnectionSettingsCollectionStorageBase(Of CredentialSettingsCollection, ICredentialSettingsCollection, ICredentialSettings)
    Implements ICredentialSettingsCollectionStorage

    ''' <summary>
    ''' The field initializer runs before the Shared Sub New body, so DefaultFileName is already set
    ''' when the default paths are combined.
    ''' </summary>
    Shared _DefaultFileName As String = "ServerCredentials" & ".xml"
    Shared _DefaultUserSettingsPath As String
    Shared _DefaultLocalSettingsPath As String

    Shared Sub New()
        _DefaultUserSettingsPath = System.IO.Path.Combine(IO.Path.ApplicationSettingsPath, DefaultFileName)
        _DefaultLocalSettingsPath = System.IO.Path.Combine(IO.Path.LocalApplicationSettingsPath, DefaultFileName)
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal path As String)
        MyBase.New(path)
    End Sub
    Public Shared ReadOnly Property DefaultFileName As String
        Get
            Return _DefaultFileName
        End Get
    End Property
    Public Shared ReadOnly Property DefaultUserSettingsPath As String
        Get
            Return _DefaultUserSettingsPath
        End Get
    End Property
    Public Shared ReadOnly Property DefaultLocalSettingsPath As String
        Get
            Return _DefaultLocalSettingsPath
        End Get
    End Property
    ''' <summary>
    ''' Builds a path in the settings folder for the given context, using the same file name as the
    ''' defaults.
    ''' </summary>
    Public Shared Function GetDefaultFileName(ByVal context As String)
        Return System.IO.Path.Combine(IO.Path.ApplicationSettingsPath(context), DefaultFileName)
    End Function
    ''' <summary>
    ''' Appends the user path before the local path, and CanSave tries the paths in this order.
    ''' </summary>
    Protected Overrides Function GetSettingsPaths() As System.Collections.Generic.IList(Of String)
        Dim result = MyBase.GetSettingsPaths
        result.Add(DefaultUserSettingsPath)
        result.Add(DefaultLocalSettingsPath)
        Return result
    End Function
    Protected Overrides Sub VerifySettings(ByVal credentialSettingsCollection As ICredentialSettingsCollection)
        MyBase.VerifySettings(credentialSettingsCollection)

        Dim saveAfterVerify = False
        For Each item In credentialSettingsCollection
            ' A culture name missing here is derived from the current thread culture.
            If String.IsNullOrEmpty(item.CultureName) Then
                Dim defaultCultureName = System.Globalization.CultureInfo.CurrentCulture.Name
                Dim orgCultureInfo = New MELVANIA.TelteRiaCultureInfo
                item.CultureName = orgCultureInfo.GetTelteRiaCulture(defaultCultureName)
                Logger.GetOrCreateLogger().Confirm(LogLevel.Debug)?.Log($"CultureName was empty. Set CultureName to '{item.CultureName}'")
                saveAfterVerify = True
            ElseIf item.CultureName.Length = 1 Then
                Dim orgCultureInfo = New MELVANIA.TelteRiaCultureInfo
                Dim wrongCultureName = item.CultureName
                Dim newCultureName = orgCultureInfo.GetTelteRiaCultureBySingleCharCulture(wrongCultureName)
                item.CultureName = newCultureName
                Logger.GetOrCreateLogger().Confirm(LogLevel.Debug)?.Log($"Corrected wrong CultureName '{wrongCultureName}' to '{item.CultureName}'")
                saveAfterVerify = True
            End If
        Next

        ' The collection is saved at most once, after every item has been checked, and only if
        ' something was changed.
        If saveAfterVerify Then Save(credentialSettingsCollection)

    End Sub

    ''' <summary>
    ''' The fallback storage is built on this storage's path.
    ''' </summary>
    Protected Overrides Function CreateFallbackStorage() As IO.SettingsProvider.IFileSettingsProvider(Of ICredentialSettings)
        Return New SingleCredentialSettingsStorage(MyBase.Path)
    End Function

    Public Overrides Function CanSave() As Boolean Implements ICredentialSettingsCollectionStorage.CanSave
        ' The local default path is never used as a save target. With no path, or with that path,
        ' the method looks for another location.
        If String.IsNullOrEmpty(Path) OrElse String.Equals(Path, DefaultLocalSettingsPath, StringComparison.OrdinalIgnoreCase) Then

            Dim list = GetSettingsPaths()
            list.Remove(DefaultLocalSettingsPath)
            For Each settingsPath In list
                If MyBase.CanSave(settingsPath) Then
                    ' The first writable path becomes this storage's Path, so later saves go
                    ' there.
                    SetPath(settingsPath)
                    Return True
                End If
            Next
            Return False
        Else
            Return MyBase.CanSave(Path)
        End If
    End Function

End Class

#End Region

End Namespace
