' Provides file-backed settings on top of SettingsProviderBase. Loading takes the first existing
' path from GetSettingsPaths and records it as LoadingPath, while saving always targets Path. A
' FileSystemWatcher on the loaded or saved file reloads the settings when the file is written and
' raises OnSettingsChanged. The watcher is stopped around saves and restarted afterwards, so the
' provider's own write does not cause a reload. IsUpdateRequired compares a stored last-write time
' with the file's current one.
Imports System.IO
Imports System.Xml.Serialization
Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging

Namespace SettingsProvider
Public MustInherit Class FileSettingsProvide(Of TSettings As Class)
    Inherits FileSettingsProvider(Of TSettings)

    Protected Sub New()
    End Sub
End Class

''' <summary> <see cref="SettingsProviderBase(Of TSettings)"/> for file based settings.</summary>
Public MustInherit Class FileSettingsProvider(Of TSettings As Class)
    Inherits SettingsProviderBase(Of TSettings)
    Implements IFileSettingsProvider(Of TSettings)

    Private _FilePath As String
    Private _path As String
    ''' <summary>
    ''' File chosen by the last successful CanLoad; it can differ from Path when GetSettingsPaths
    ''' returns several candidates.
    ''' </summary>
    Private _loadingPath As String

    Protected Sub New()
    End Sub

    <Obsolete("02.12.2019 jdo: Use Path instead!", True)>
    <XmlIgnore>
    Public Overridable ReadOnly Property FilePath As String
        Get
            Return _FilePath
        End Get
    End Property

    <XmlIgnore>
    Public Overridable ReadOnly Property Path As String Implements IFileSettingsProvider(Of TSettings).Path
        Get
            Return _path
        End Get
    End Property

    Protected Property LoadingPath As String
        Get
            Return _loadingPath
        End Get
        Set
            ' Compared ignoring case, so a path that differs only in letter case neither replaces
            ' the stored value nor writes a log entry.
            If Not String.Equals(_loadingPath, Value, StringComparison.OrdinalIgnoreCase) Then
                _loadingPath = Value
                Logger.GetOrCreateLogger().Confirm(LogLevel.Debug)?.Log($"{NameOf(LoadingPath)} for '{Me.GetType().FullName}' was set.", $"{NameOf(LoadingPath)}: '{Value}'")
            End If
        End Set
    End Property

    Protected Sub SetPath(ByVal settingsPath As String)
        _path = settingsPath
    End Sub

    ''' <summary>
    ''' Order matters, because CanLoad takes the first candidate that qualifies. This base list
    ''' holds only Path, and is empty when Path is empty.
    ''' </summary>
    Protected Overridable Function GetSettingsPaths() As IList(Of String)
        Dim result As New List(Of String)

        If Not String.IsNullOrEmpty(Me.Path) Then result.Add(Me.Path)

        Return result
    End Function

    Public Overrides Function CanLoad() As Boolean
        For Each settingsPath In GetSettingsPaths()
            ' Stops at the first loadable path; later candidates are not checked.
            If CanLoad(settingsPath) Then
                LoadingPath = settingsPath
                Return True
            End If
        Next
        Return False
    End Function

    Protected Overloads Function CanLoad(ByVal settingsPath As String) As Boolean
        ' The file must exist before the base check is consulted.
        Return System.IO.File.Exists(settingsPath) AndAlso MyBase.CanLoad()
    End Function

    Protected Overrides Sub PostLoad(ByVal settings As TSettings)
        MyBase.PostLoad(settings)
        ' Watches the file that was actually loaded, which is LoadingPath rather than Path.
        If IsSaveWatcherEnabled Then StartSaveWatcher(LoadingPath)
    End Sub

    Public Overrides Function CanSave() As Boolean
        Return CanSave(Me.Path)
    End Function

    Protected Overloads Function CanSave(ByVal settingsPath As String) As Boolean
        Return Not String.IsNullOrEmpty(settingsPath) AndAlso MyBase.CanSave()
    End Function

    Protected Overrides Sub PreSave(ByVal settings As TSettings)
        MyBase.PreSave(settings)
        ' Stopped first so the write that follows does not raise Changed and reload the settings
        ' being saved.
        StopSaveWatcher()
        ' Creates a missing parent folder of Path before the write.
        VerifyDirectory(Me.Path)
    End Sub

    Private Sub VerifyDirectory(ByVal settingsPath As String)
        Dim fi As New FileInfo(settingsPath)

        If Not fi.Directory.Exists Then _
            fi.Directory.Create()
    End Sub

    Protected Overrides Sub PostSave(ByVal settings As TSettings)
        MyBase.PostSave(settings)
        ' Restarts on Path; an existing watcher keeps watching the file it was created for.
        StartSaveWatcher(Me.Path)
    End Sub

    Protected Overrides Sub OnSettingsChanged(ByVal settings As TSettings)
        MyBase.OnSettingsChanged(settings)
        Me.OnSettingsChanged(New ItemEventArgs(Of TSettings)(settings))
    End Sub

#Region "Save watcher"

    Private _isSaveWatcherEnabled As Boolean = True

    Public Property IsSaveWatcherEnabled As Boolean Implements IFileSettingsProvider(Of TSettings).IsSaveWatcherEnabled
        Get
            Return _isSaveWatcherEnabled
        End Get
        Set
            If _isSaveWatcherEnabled <> value Then
                _isSaveWatcherEnabled = value
                ' Enabling only re-arms a watcher that already exists; creating one still needs
                ' StartSaveWatcher with a path.
                If value Then StartSaveWatcher() Else StopSaveWatcher()
            End If
        End Set
    End Property

    Protected Overridable Sub UpdateLastWriteTime(ByVal settingsPath As String)
        Try
            ' The time is stored when the watcher is off, or when it could be started for this
            ' path. If the watcher is on but cannot start, for example because the file is
            ' missing, the previous value is kept. Errors are logged and swallowed.
            If Not IsSaveWatcherEnabled OrElse StartSaveWatcher(settingsPath) Then SettingsLastWriteTime = GetLastWriteTime(settingsPath)
        Catch e As Exception
            Logger.Log(e, Me.GetType().Name)
        End Try
    End Sub

    ''' <summary>
    ''' Baseline for IsUpdateRequired; Nothing counts as unknown and forces an update.
    ''' </summary>
    Protected SettingsLastWriteTime As DateTime?

    Protected Function GetLastWriteTime() As DateTime?
        Return GetLastWriteTime(Me.Path)
    End Function

    Protected Function GetLastWriteTime(ByVal settingsPath As String) As DateTime?
        Try
            Dim fileInfo As New FileInfo(settingsPath)
            Return fileInfo.LastWriteTimeUtc
        Catch e As Exception
            Logger.Log(e)
        End Try

        Return Nothing
    End Function

    Public Overrides Function IsUpdateRequired() As Boolean
        Return CheckIsUpdateRequired(LoadingPath)
    End Function

    Protected Function CheckIsUpdateRequired(ByVal settingsPath As String) As Boolean
        StopSaveWatcher()

        Dim fileLastWriteTime = GetLastWriteTime(settingsPath)
        ' Example: a stored time of Nothing, or a failed GetLastWriteTime, yields True; only two
        ' equal known times yield False. The watcher stays stopped after this call.
        Return Me.SettingsLastWriteTime Is Nothing OrElse
            fileLastWriteTime Is Nothing OrElse
            Me.SettingsLastWriteTime.Value <> fileLastWriteTime.Value
    End Function

    Protected WithEvents SaveWatcher As FileSystemWatcher = Nothing

    Protected Function StartSaveWatcher(ByVal settingsPath As String) As Boolean
        If Not IsSaveWatcherEnabled Then Return False

        ' Created once; later calls reuse it even when settingsPath names another file.
        If SaveWatcher Is Nothing Then
            If System.IO.File.Exists(settingsPath) Then
                Try
                    ' Watches only last-write changes of this one file name in its parent folder.
                    SaveWatcher = New FileSystemWatcher() With {
                            .IncludeSubdirectories = False,
                            .Path = System.IO.Directory.GetParent(settingsPath).FullName,
                            .Filter = System.IO.Path.GetFileName(settingsPath),
                            .NotifyFilter = NotifyFilters.LastWrite
                        }
                Catch e As PathTooLongException
                    ' Only an over-long path is caught here; other exceptions reach the caller.
                    Logger.Log(e)
                End Try
            End If
        End If

        If SaveWatcher Is Nothing Then Return False
        Return StartSaveWatcher()
    End Function

    Private Function StartSaveWatcher() As Boolean
        If SaveWatcher Is Nothing Then Return False
        If Not SaveWatcher.EnableRaisingEvents Then _
            SaveWatcher.EnableRaisingEvents = True
        Return True
    End Function

    Protected Sub StopSaveWatcher()
        If SaveWatcher IsNot Nothing AndAlso SaveWatcher.EnableRaisingEvents Then _
            SaveWatcher.EnableRaisingEvents = False
    End Sub

    ''' <summary>
    ''' May run on a thread-pool thread. It reloads through Load, publishes the result, then passes
    ''' the loaded object to Disposable.TryDispose, so handlers should not keep it after the call.
    ''' Exceptions are logged instead of leaving the event.
    ''' </summary>
    Private Sub SaveWatcherChangedHandler(sender As Object, e As FileSystemEventArgs) Handles SaveWatcher.Changed
        Dim settings As TSettings = Nothing
        Try
            settings = Me.Load()
            OnSettingsChanged(settings)
        Catch ex As Exception
            ex.Log()
        Finally
            Disposable.TryDispose(settings)
        End Try
    End Sub

#End Region

End Class
End Namespace
