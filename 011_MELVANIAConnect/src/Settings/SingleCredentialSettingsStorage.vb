' Stores one credential settings object as an XML file, with defaults in the per-user and local
' application settings folders. Attribute overrides keep the handler, Id, Description and
' References members out of the file. When VerifySettings runs, a missing or one-character culture
' name is replaced with a value from TelteRiaCultureInfo and the change is logged. The corrected
' settings are then saved back at once, so the file is rewritten only when a correction was made.
Imports System.Globalization
Imports System.IO
Imports System.Xml.Serialization
Imports MELVANIA.Connect.Settings
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.IO.SettingsProvider

Namespace Settings
    <DebuggerDisplay("Path={Path}")>
    Public Class SingleCredentialSettingsStorage
        Inherits XmlFileSettingsProvider(Of CredentialSettings, ICredentialSettings)

        Private Shared ReadOnly _DefaultFileName As String = "ServerCredentials" & ".xml"

        ''' <summary>
        ''' Both path initializers read DefaultFileName. Shared fields initialize in declaration
        ''' order, so _DefaultFileName has to remain declared above them.
        ''' </summary>
        Private Shared ReadOnly _DefaultUserSettingsPath As String =
            System.IO.Path.Combine(IO.Path.ApplicationSettingsPath, DefaultFileName)

        Private Shared ReadOnly _DefaultLocalSettingsPath As String =
            System.IO.Path.Combine(IO.Path.LocalApplicationSettingsPath, DefaultFileName)

        Public Sub New()

            MyBase.New()

        End Sub

        Public Sub New(path As String)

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
        ''' Always True, so anything checking HasChanges treats the credentials as modified.
        ''' </summary>
        Public Overrides ReadOnly Property HasChanges As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Names the root element CredentialSettings and marks SettingsChangedHandler, Id,
        ''' Description and SettingsBase.References as XmlIgnore, so those members don't round-trip
        ''' through the file.
        ''' </summary>
        Protected Overrides Function CreateXmlAttributeOverrides() As XmlAttributeOverrides

            Dim result As XmlAttributeOverrides = MyBase.CreateXmlAttributeOverrides()

            result.Add(GetType(CredentialSettings),
                       New XmlAttributes() With {
                            .XmlRoot = New XmlRootAttribute("CredentialSettings")
                       }
                      )

            result.Add(GetType(CredentialSettings),
                       "SettingsChangedHandler",
                       New XmlAttributes() With {
                            .XmlIgnore = True
                       }
                      )

            result.Add(GetType(CredentialSettings),
                       "Id",
                       New XmlAttributes() With {
                            .XmlIgnore = True
                       }
                      )

            result.Add(GetType(CredentialSettings),
                       "Description",
                       New XmlAttributes() With {
                            .XmlIgnore = True
                       }
                      )

            result.Add(GetType(SettingsBase),
                       "References",
                       New XmlAttributes() With {
                            .XmlIgnore = True
                       }
                      )

            Return result

        End Function

        ''' <summary>
        ''' Produces a full path: the context-specific application settings folder joined with
        ''' DefaultFileName.
        ''' </summary>
        Public Shared Function GetDefaultFileName(context As String)

            Return System.IO.Path.Combine(IO.Path.ApplicationSettingsPath(context), DefaultFileName)

        End Function

        ''' <summary>
        ''' Appends only the user and local defaults, in that order, after the base list.
        ''' </summary>
        Protected Overrides Function GetSettingsPaths() As IList(Of String)

            Dim result As IList(Of String) = MyBase.GetSettingsPaths()

            result.Add(DefaultUserSettingsPath)
            result.Add(DefaultLocalSettingsPath)

            Return result

        End Function

        ''' <summary>
        ''' Runs the base verification first, then repairs CultureName. Only two cases change
        ''' anything: Nothing or empty, and exactly one character. Any longer name, valid or not, is
        ''' kept as is.
        ''' </summary>
        Protected Overrides Sub VerifySettings(settings As ICredentialSettings)
            MyBase.VerifySettings(settings)

            Dim settingsChanged As Boolean

            ' A blank name is derived from the current thread culture's Name, converted by
            ' GetTelteRiaCulture.
            If String.IsNullOrEmpty(settings.CultureName) Then
                Dim csCultureName As String = CultureInfo.CurrentCulture.Name
                Dim csConverter As TelteRiaCultureInfo = New TelteRiaCultureInfo

                settings.CultureName = csConverter.GetTelteRiaCulture(csCultureName)

                ' If Confirm() yields Nothing, the ?. operator skips logging; the culture change
                ' itself still happens.
                Logger.GetOrCreateLogger().Confirm()?.Log("CultureName was empty. Set CultureName to '" & settings.CultureName & "'")
                settingsChanged = True

            ElseIf settings.CultureName.Length = 1 Then
                Dim convertedCultureInfo As TelteRiaCultureInfo = New TelteRiaCultureInfo
                Dim originalCultureName As String = settings.CultureName

                settings.CultureName = convertedCultureInfo.GetTelteRiaCultureBySingleCharCulture(originalCultureName)

                Logger.GetOrCreateLogger().Confirm()?.Log("Corrected wrong CultureName '" & originalCultureName & "' to '" & settings.CultureName & "'")
                settingsChanged = True
            End If

            ' Saving inside verification makes the corrected value persist; when nothing changed,
            ' no write takes place.
            If settingsChanged Then
                Save(settings)
            End If

        End Sub

    End Class
End Namespace
