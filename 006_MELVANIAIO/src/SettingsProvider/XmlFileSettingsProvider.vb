Imports System
Imports System.IO
Imports System.Xml.Serialization
Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Diagnostics.Logging.ExceptionExtensions


Namespace SettingsProvider
  ''' <summary>
  ''' Defines a file based settings provider with Xml as serialization method for <see cref="T:MELVANIA.IO.SettingsProvider.XmlFileSettingsProvider(OF TSettings)"/>
  ''' </summary>
  Public MustInherit Class XmlFileSettingsProvider(Of TSettings As {Class, New})
    Inherits XmlFileSettingsProvider(Of TSettings, TSettings)

    Protected Sub New()
      MyBase.New()
    End Sub

  End Class

  ''' <summary>
  ''' Defines a file based settings provider with Xml as serialization method for <see cref="T:MELVANIA.IO.SettingsProvider.XmlFileSettingsProvider(OF TSettings, TSettingsInterface)"/>
  ''' </summary>
  Public MustInherit Class XmlFileSettingsProvider(Of TSettings As {Class, TSettingsInterface, New}, TSettingsInterface As Class)
    Inherits FileSettingsProvider(Of TSettingsInterface)
    Implements IFileSettingsProvider(Of TSettingsInterface)

    Private disposedValue As Boolean

    ''' <summary>
    ''' Runs once. The watcher is stopped only when disposing, but the references are cleared in
    ''' both cases.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
      If Not disposedValue Then
        If disposing Then
          StopSaveWatcher()
        End If

        SaveWatcher = Nothing
        SettingsLastWriteTime = Nothing
        MyBase.Dispose(disposing)
      End If

      disposedValue = True
    End Sub

#Region "Constructors"

    ''' <summary>
    ''' Initializes a new instance of an XmlFileSettingsProvider.
    ''' </summary>
    Protected Sub New()
      MyBase.New()
    End Sub


    ''' <summary>
    ''' Initializes a new instance of an XmlFileSettingsProvider.
    ''' </summary>
    ''' <param name="path">The path to the settings file.</param>
    Protected Sub New(path As String)
      Me.New()

      SetPath(path)
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Gets the path to the settings file.
    ''' </summary>
    <XmlIgnore()> _
    Public Overrides ReadOnly Property Path As String
      Get
        Return MyBase.Path
      End Get
    End Property

#End Region

#Region"Protected Methods"

    ''' <summary>
    ''' Creates the attribute overriders, which allow to mark properties (of the settings file) as ignorable for the Xml Serializer.
    ''' </summary>
    Protected Overridable Function CreateXmlAttributeOverrides() As XmlAttributeOverrides
      Dim xmlOverrides As New XmlAttributeOverrides
      xmlOverrides.Add(GetType(FileSettingsProvider(Of TSettings)), "IsSaveWatcherEnabled", New XmlAttributes() With {.XmlIgnore = True})

      Return xmlOverrides
    End Function

#End Region

#Region "Methods"

    ''' <summary>
    ''' Loads the settings from the application data path.
    ''' </summary>
    Protected Overrides Function LoadFromStorage() As TSettingsInterface
      Dim settings As TSettingsInterface = Nothing

      ' Only an InvalidOperationException leads to the fallback; any other exception propagates to
      ' the caller.
      Try : settings = Me.LoadFromStorage(Of TSettings)(LoadingPath)
      Catch ex As InvalidOperationException
        ex.Log()
        ' Fallback failures are logged and swallowed, so the result is then Nothing.
        Try : settings = LoadFromFallbackStorage(LoadingPath)
        Catch subEx As Exception
          subEx.Log()
        End Try
      End Try

      Return settings
    End Function

    ''' <summary>
    ''' Loads the settings.
    ''' </summary>
    ''' <param name="path">The path from where to load.</param>
    Protected Overridable Overloads Function LoadFromStorage(Of T As TSettingsInterface)(path As String) As TSettingsInterface
      Try
        Return MELVANIA.Xml.Serialization.XmlSerializer.Deserialize(Of T)(path, CreateXmlAttributeOverrides())

      Finally
        ' Runs in Finally, so the write time is recorded whether or not reading succeeds.
        UpdateLastWriteTime(path)

      End Try
    End Function

    ''' <summary>
    ''' Loads the failback settings when <see cref="T:MELVANIA.IO.SettingsProvider.XmlFileSettingsProvider(OF TSettings, TSettingsInterface)"/> fails.
    ''' </summary>
    ''' <param name="path">The path from where to load.</param>
    ''' <remarks>The default implementation return nothing.</remarks>
    Protected Overridable Function LoadFromFallbackStorage(path As String) As TSettingsInterface
      Return Nothing
    End Function

    ''' <summary>
    ''' Creates the default settings.
    ''' </summary>
    Protected Overrides Function CreateDefaultSettings() As TSettingsInterface
      ' The New constraint lets the concrete class serve as the default for the interface type.
      Return New TSettings
    End Function

    ''' <summary>
    ''' Saves the settings to the application data path.
    ''' </summary>
    Protected Overrides Sub SaveToStorage(settings As TSettingsInterface)
      ' Saves to Path, while loading uses LoadingPath, so the two files may differ.
      SaveToStorage(settings, [Path])
    End Sub

    ''' <summary>
    ''' Saves the settings to a given path.
    ''' </summary>
    ''' <param name="settings">The settings to save.</param>
    ''' <param name="path">The path.</param>
    Protected Overridable Overloads Sub SaveToStorage(settings As Object, path As String)
      Try
        ' Uses the same attribute overrides as loading, so both directions treat properties alike.
        MELVANIA.Xml.Serialization.XmlSerializer.Serialize(path, settings, CreateXmlAttributeOverrides())

      Finally
        ' Recorded even when writing fails.
        UpdateLastWriteTime(path)

      End Try
    End Sub

#End Region

  End Class

End Namespace
