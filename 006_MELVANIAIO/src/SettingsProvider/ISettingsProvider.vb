Imports System.ComponentModel
Imports MELVANIA.IO.SettingsProvider.Handlers

Namespace SettingsProvider

    ''' <summary>
    ''' A store of settings; PropertyChanged reports a change with <see cref="SettingsChangedEventArgs"/>.
    ''' </summary>
    Public Interface ISettingsProvider
        Inherits INotifyPropertyChanged, IDisposable

        ''' <summary>Whether stored settings exist to be loaded.</summary>
        Function CanLoad() As Boolean
        Function CanSave() As Boolean
        ''' <summary>Whether the stored settings changed since they were last loaded or saved.</summary>
        Function IsUpdateRequired() As Boolean
        ''' <summary>Whether a save is to be carried out.</summary>
        ReadOnly Property HasChanges As Boolean

    End Interface

    Public Interface ISettingsProvider(Of TSettings As Class)
        Inherits ISettingsProvider

        ''' <summary>Loads the stored settings, or gives the default settings when none can be loaded.</summary>
        Function Load() As TSettings
        Sub Save(settings As TSettings)
        Property SettingsChangedHandler As ISettingsChangedHandler(Of TSettings)
        Event SettingsChanged As EventHandler(Of ItemEventArgs(Of TSettings))

    End Interface

    Public Interface IFileSettingsProvider
        Inherits ISettingsProvider

        ReadOnly Property Path As String
        ''' <summary>Whether a change of the file by someone else is watched and reported.</summary>
        Property IsSaveWatcherEnabled As Boolean

    End Interface

    Public Interface IFileSettingsProvider(Of TSettings As Class)
        Inherits ISettingsProvider(Of TSettings), IFileSettingsProvider

    End Interface

End Namespace
