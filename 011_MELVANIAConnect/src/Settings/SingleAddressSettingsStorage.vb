' Stores a single address settings object as an XML file, with fixed default locations under the
' user, local and common application settings folders. Attribute overrides tune serialization so
' that only the address data itself reaches the file. Saving is steered away from the common
' location in two ways. CanSave may move the instance's Path to the per-user file, and
' SaveToStorage sends writes aimed at the common file to the per-user file instead.
Imports System.IO
Imports System.Xml.Serialization

Imports MELVANIA.Connect.Settings
Imports MELVANIA.IO.SettingsProvider

Namespace Settings
    <DebuggerDisplay("Path={Path}")>
    Public Class SingleAddressSettingsStorage
        Inherits XmlFileSettingsProvider(Of AddressSettings, IAddressSettings)

        Private Shared ReadOnly _DefaultFileName As String = "ServerAddress" & ".xml"

        ''' <summary>
        ''' These initializers read DefaultFileName, which returns _DefaultFileName. Shared fields
        ''' initialize in declaration order, so _DefaultFileName must stay declared above every path
        ''' field that uses it.
        ''' </summary>
        Private Shared ReadOnly _DefaultUserSettingsPath As String =
            System.IO.Path.Combine(IO.Path.ApplicationSettingsPath, DefaultFileName)

        Private Shared ReadOnly _DefaultLocalSettingsPath As String =
            System.IO.Path.Combine(IO.Path.LocalApplicationSettingsPath, DefaultFileName)

        Private Shared ReadOnly _CommonSettingsPath As String =
            System.IO.Path.Combine(IO.Path.CommonApplicationSettingsPath, DefaultFileName)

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

        Public Shared ReadOnly Property CommonSettingsPath As String
            Get
                Return _CommonSettingsPath
            End Get
        End Property

        ''' <summary>
        ''' Reports changes unconditionally, so any logic that consults HasChanges treats these
        ''' settings as modified.
        ''' </summary>
        Public Overrides ReadOnly Property HasChanges As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Keeps the base overrides and adds to them. The root element is named AddressSettings,
        ''' and XmlIgnore is set on SettingsChangedHandler, Id and Description of AddressSettings
        ''' and on References of SettingsBase. Those members are therefore neither written to nor
        ''' read from the file.
        ''' </summary>
        Protected Overrides Function CreateXmlAttributeOverrides() As XmlAttributeOverrides

            Dim result As XmlAttributeOverrides = MyBase.CreateXmlAttributeOverrides()

            result.Add(GetType(AddressSettings),
                       New XmlAttributes() With {
                            .XmlRoot = New XmlRootAttribute("AddressSettings")
                       }
                      )

            result.Add(GetType(AddressSettings),
                       "SettingsChangedHandler",
                       New XmlAttributes() With {
                            .XmlIgnore = True
                       }
                      )

            result.Add(GetType(AddressSettings),
                       "Id",
                       New XmlAttributes() With {
                            .XmlIgnore = True
                       }
                      )

            result.Add(GetType(AddressSettings),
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
        ''' Returns a full path rather than a bare name: the context-specific application settings
        ''' folder joined with DefaultFileName.
        ''' </summary>
        Public Shared Function GetDefaultFileName(context As String)

            Return System.IO.Path.Combine(IO.Path.ApplicationSettingsPath(context), DefaultFileName)

        End Function

        ''' <summary>
        ''' Appends the three fixed locations after whatever list the base returns, in user, local,
        ''' common order.
        ''' </summary>
        Protected Overrides Function GetSettingsPaths() As IList(Of String)

            Dim result As IList(Of String) = MyBase.GetSettingsPaths()

            result.Add(DefaultUserSettingsPath)
            result.Add(DefaultLocalSettingsPath)
            result.Add(CommonSettingsPath)

            Return result

        End Function

        ''' <summary>
        ''' Example: if Path equals CommonSettingsPath in any letter case, the data goes to
        ''' DefaultUserSettingsPath. Every other Path, including the user and local defaults, is
        ''' written in place.
        ''' </summary>
        Protected Overrides Sub SaveToStorage(settings As IAddressSettings)

            If String.Equals(Path, CommonSettingsPath, StringComparison.OrdinalIgnoreCase) Then
                MyBase.SaveToStorage(settings, DefaultUserSettingsPath)

            Else
                MyBase.SaveToStorage(settings, Path)

            End If

        End Sub

        ''' <summary>
        ''' May change Path as a side effect. With no Path it goes straight to the per-user check.
        ''' With a Path the base can save to, it returns True and leaves Path alone. Otherwise, for
        ''' example with a read-only common file, it falls back to the per-user check.
        ''' </summary>
        Public Overrides Function CanSave() As Boolean

            If String.IsNullOrEmpty(Path) Then
                Return CanSaveCore()
            End If

            If MyBase.CanSave Then
                Return True
            End If

            Return CanSaveCore()

        End Function

        ''' <summary>
        ''' Switches Path to DefaultUserSettingsPath only when the base reports that location as
        ''' savable; on False, Path is left unchanged.
        ''' </summary>
        Private Function CanSaveCore() As Boolean

            If MyBase.CanSave(DefaultUserSettingsPath) Then
                SetPath(DefaultUserSettingsPath)
                Return True

            Else
                Return False

            End If

        End Function

    End Class
End Namespace
