Imports System.ComponentModel
Imports MELVANIA.IO.SettingsProvider.Handlers

Namespace SettingsProvider

    ''' <summary>
    ''' Loading and saving of settings: Load gives the stored settings (or the defaults when there are
    ''' none), verified; Save writes them when there are changes. Derived classes supply the storage.
    ''' </summary>
    Public MustInherit Class SettingsProviderBase(Of TSettings As Class)
        Implements ISettingsProvider(Of TSettings)

        Private disposedValue As Boolean

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        Public Event SettingsChanged As EventHandler(Of ItemEventArgs(Of TSettings)) Implements ISettingsProvider(Of TSettings).SettingsChanged

        Protected Sub New()
        End Sub

        Public Property SettingsChangedHandler As ISettingsChangedHandler(Of TSettings) Implements ISettingsProvider(Of TSettings).SettingsChangedHandler

        Public Overridable ReadOnly Property HasChanges As Boolean Implements ISettingsProvider.HasChanges
            Get
                Return True
            End Get
        End Property

        Public Overridable Function CanLoad() As Boolean Implements ISettingsProvider.CanLoad
            Return Not disposedValue
        End Function

        Public Overridable Function CanSave() As Boolean Implements ISettingsProvider.CanSave
            Return Not disposedValue
        End Function

        Public Overridable Function IsUpdateRequired() As Boolean Implements ISettingsProvider.IsUpdateRequired
            Return False
        End Function

        Public Function Load() As TSettings Implements ISettingsProvider(Of TSettings).Load
            Dim settings As TSettings = Nothing
            If CanLoad() Then settings = LoadFromStorage()
            If settings Is Nothing Then settings = CreateDefaultSettings()
            VerifySettings(settings)
            PostLoad(settings)
            Return settings
        End Function

        Public Sub Save(settings As TSettings) Implements ISettingsProvider(Of TSettings).Save
            If Not HasChanges OrElse Not CanSave() Then Return
            PreSave(settings)
            SaveToStorage(settings)
            PostSave(settings)
        End Sub

        Protected MustOverride Function LoadFromStorage() As TSettings

        Protected MustOverride Sub SaveToStorage(settings As TSettings)

        Protected Overridable Function CreateDefaultSettings() As TSettings
            Return Nothing
        End Function

        Protected Overridable Sub VerifySettings(settings As TSettings)
        End Sub

        Protected Overridable Sub PostLoad(settings As TSettings)
        End Sub

        Protected Overridable Sub PreSave(settings As TSettings)
        End Sub

        Protected Overridable Sub PostSave(settings As TSettings)
        End Sub

        ''' <summary>
        ''' The stored settings changed: the handler is told and PropertyChanged is raised.
        ''' </summary>
        Protected Overridable Sub OnSettingsChanged(settings As TSettings)
            SettingsChangedHandler?.OnSettingsChanged(settings)
            OnPropertyChanged(New SettingsChangedEventArgs(Me, "Settings"))
        End Sub

        Protected Overridable Sub OnSettingsChanged(e As ItemEventArgs(Of TSettings))
            RaiseEvent SettingsChanged(Me, e)
        End Sub

        Protected Overridable Sub OnPropertyChanged(e As PropertyChangedEventArgs)
            RaiseEvent PropertyChanged(Me, e)
        End Sub

        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not disposedValue Then
                SettingsChangedHandler = Nothing
                disposedValue = True
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
        End Sub

    End Class

End Namespace
