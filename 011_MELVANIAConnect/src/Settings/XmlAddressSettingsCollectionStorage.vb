' Stores a whole collection of address settings as one XML file, using the same default file name
' and the same user, local and common locations as the single-address storage. Loading and
' integrity checks come from the generic collection base. This class adds the location list, a
' single-item fallback on the same path, and the same save rules. Writes aimed at the common file
' go to the per-user file, and CanSave may move Path to the per-user file.
Imports System.IO
Imports System.Xml.Serialization

Imports MELVANIA.Connect.Settings
Imports MELVANIA.IO.SettingsProvider

Namespace Settings
    Public Class XmlAddressSettingsCollectionStorage
        Inherits XmlConnectionSettingsCollectionStorageBase(Of AddressSettingsCollection,
                                                              IAddressSettingsCollection,
                                                              IAddressSettings)
        Implements IAddressSettingsCollectionStorage

#Region "IDisposable Support"

        ''' <summary>
        ''' Guards Dispose so the base's disposal runs only on the first call; later calls do
        ''' nothing.
        ''' </summary>
        Private disposedValue As Boolean ' To detect redundant calls

        Protected Overrides Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                MyBase.Dispose(disposing)

                Me.disposedValue = True
            End If
        End Sub

#End Region

        Private Shared ReadOnly _DefaultFileName As String = "ServerAddress" & ".xml"

        ''' <summary>
        ''' Reads DefaultFileName during shared initialization, so _DefaultFileName must stay
        ''' declared above these fields.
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
        ''' Returns a full path, joining the context-specific settings folder with DefaultFileName.
        ''' </summary>
        Public Shared Function GetDefaultFileName(context As String)

            Return System.IO.Path.Combine(IO.Path.ApplicationSettingsPath(context), DefaultFileName)

        End Function

        ''' <summary>
        ''' Adds the user, local and common locations, in that order, after the base list.
        ''' </summary>
        Protected Overrides Function GetSettingsPaths() As IList(Of String)

            Dim result As IList(Of String) = MyBase.GetSettingsPaths()

            result.Add(DefaultUserSettingsPath)
            result.Add(DefaultLocalSettingsPath)
            result.Add(CommonSettingsPath)

            Return result

        End Function

        ''' <summary>
        ''' Gives the base a SingleAddressSettingsStorage on the current Path, replacing the base's
        ''' version, which returns Nothing.
        ''' </summary>
        Protected Overrides Function CreateFallbackStorage() As IFileSettingsProvider(Of IAddressSettings)

            Return New SingleAddressSettingsStorage(Path)

        End Function

        ''' <summary>
        ''' Calls the two-argument overload with the target path. That is DefaultUserSettingsPath
        ''' when Path equals CommonSettingsPath ignoring case, and Path itself otherwise.
        ''' </summary>
        Protected Overrides Sub SaveToStorage(settings As IAddressSettingsCollection)

            If String.Equals(Path, CommonSettingsPath, StringComparison.OrdinalIgnoreCase) Then
                SaveToStorage(settings, DefaultUserSettingsPath)

            Else
                SaveToStorage(settings, Path)

            End If

        End Sub

        ''' <summary>
        ''' Can switch Path to DefaultUserSettingsPath when there is no Path or the current one
        ''' isn't savable. It returns True without changes only when the base can save to the
        ''' current Path.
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
        ''' Sets Path only on success; a False result leaves Path as it was.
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
