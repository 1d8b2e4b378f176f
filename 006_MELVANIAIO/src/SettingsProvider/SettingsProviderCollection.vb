Imports System
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Configuration
Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging

Namespace SettingsProvider
  ''' <summary>
  ''' Defines a settings provider for a collection of settings providers.
  ''' </summary>
  Partial Public MustInherit Class SettingsProviderCollection(Of TSettings As {Class, New})
    Inherits SettingsProviderBase(Of TSettings)
    Implements IDisposable
    Implements ICollection(Of ISettingsProvider(Of Object))

    Private disposedValue As Boolean


    ''' <summary>
    ''' Insertion order is the order of loading and saving.
    ''' </summary>
    Private _settingsProviders As ICollection(Of ISettingsProvider(Of Object))


    ''' <summary>
    ''' Loads the settings value of one provider into the specified settings.
    ''' </summary>
    ''' <param name="settings">The settings to load into.</param>
    ''' <param name="settingsValue">The settings loaded by one provider.</param>
    ''' <param name="settingsType">The type of the loaded settings.</param>
    Protected MustOverride Sub Load(settings As TSettings, settingsValue As Object, settingsType As Type)

    ''' <summary>
    ''' Gets the requested settings.
    ''' </summary>
    ''' <param name="settings">The settings to get the settings from.</param>
    ''' <param name="requestedSettingsProviderType">The type of the requested settings provider.</param>
    Protected MustOverride Function GetRequestedSettings(settings As TSettings, requestedSettingsProviderType As Type) As Object


    Public Sub New()
      ' start with empty collection
      _settingsProviders = New Collection(Of ISettingsProvider(Of Object))
    End Sub

    ''' <summary>
    ''' Only detaches handlers and empties the list. The providers themselves are not disposed here.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
      If Not disposedValue Then
        If disposing Then
          Clear()
        End If
      End If

      disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
      Dispose(True)
    End Sub

    ''' <summary>
    ''' Determines whether the sources is available and settings can be loaded from it.
    ''' </summary>
    Public Overrides Function CanLoad() As Boolean
      ' True regardless of the providers, even for an empty collection.
      Return True
    End Function

    ''' <summary>
    ''' Determines whether the sources is available and one or all settings can be loaded from it.
    ''' </summary>
    ''' <param name="checkAll">When True, all settings providers are checked and at least one has to be loadable.
    ''' When False, the first loadable setting provider is used.</param>
    Public Overloads Function CanLoad(checkAll As Boolean) As Boolean
      Return ExecuteSettingsProviders(Function(settingsProvider) settingsProvider.CanLoad(), checkAll)
    End Function

    Public Function CanLoadAll() As Boolean
      ' An empty collection gives True. Stops at the first provider that cannot load.
      For Each settingsProvider As ISettingsProvider(Of Object) In _settingsProviders
        If Not settingsProvider.CanLoad() Then
          Return False
        End If
      Next

      Return True
    End Function

    ''' <summary>
    ''' With checkAll, every provider is evaluated, so side effects run for all, and the result is
    ''' True if any passed. Without it, evaluation stops at the first success. An empty collection
    ''' gives False.
    ''' </summary>
    Protected Function ExecuteSettingsProviders(func As Func(Of ISettingsProvider(Of Object), Boolean), checkAll As Boolean) As Boolean
      Dim result As Boolean

      For Each settingsProvider As ISettingsProvider(Of Object) In _settingsProviders
        If func(settingsProvider) Then
          If checkAll Then
            result = True
          Else
            Return True
          End If
        End If
      Next

      Return result
    End Function

    ''' <summary>
    ''' Loads the settings from the source.
    ''' </summary>
    Protected Overrides Function LoadFromStorage() As TSettings
      Dim settings = New TSettings

      For Each settingsProvider As ISettingsProvider(Of Object) In _settingsProviders
        Dim settingsValue = settingsProvider.Load()
        ' If a provider returns Nothing, the provider's open generic type is passed instead of a
        ' value type. Overrides of Load must accept a Nothing value. A provider type that is not
        ' generic throws InvalidOperationException here.
        Dim settingsValueType = If(settingsValue Is Nothing, settingsProvider.GetType().GetGenericTypeDefinition(), settingsValue.GetType())

        Load(settings, settingsValue, settingsValueType)
      Next

      Return settings
    End Function

    ''' <summary>
    ''' Determines whether the sources is available and settings can be saved to it.
    ''' </summary>
    Public Overrides Function CanSave() As Boolean
      ' True if any provider can save. All providers are asked.
      Return ExecuteSettingsProviders(Function(settingsProvider) settingsProvider.CanSave(), True)
    End Function

    ''' <summary>
    ''' Saves the specified settings instance to the source.
    ''' </summary>
    Protected Overrides Sub SaveToStorage(settings As TSettings)
      For Each settingsproivder As ISettingsProvider(Of Object) In _settingsProviders
        ' The provider's open generic type selects which part of the settings it receives. This
        ' fails for non-generic provider types. A throwing provider stops saving for the rest.
        Dim settingsValueType = settingsproivder.GetType().GetGenericTypeDefinition()
        Dim settingsValue = GetRequestedSettings(settings, settingsValueType)

        settingsproivder.Save(settingsValue)
      Next
    End Sub

#Region "ICollection<T>"

    Public ReadOnly Property Count As Integer Implements ICollection(Of ISettingsProvider(Of Object)).Count
      Get
        Return _settingsProviders.Count
      End Get
    End Property

    Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of ISettingsProvider(Of Object)).IsReadOnly
      Get
        Return _settingsProviders.IsReadOnly
      End Get
    End Property

    Public Sub Add(item As ISettingsProvider(Of Object)) Implements ICollection(Of ISettingsProvider(Of Object)).Add
      _settingsProviders.Add(item)
      AddItemHandlers(item)
    End Sub

    Public Sub Clear() Implements ICollection(Of ISettingsProvider(Of Object)).Clear
      For Each settingsProvider As ISettingsProvider(Of Object) In _settingsProviders
        RemoveItemHandlers(settingsProvider)
      Next
      _settingsProviders.Clear()
    End Sub

    Public Function Contains(item As ISettingsProvider(Of Object)) As Boolean Implements ICollection(Of ISettingsProvider(Of Object)).Contains
      Return _settingsProviders.Contains(item)
    End Function

    Public Sub CopyTo(array() As ISettingsProvider(Of Object), arrayIndex As Integer) Implements ICollection(Of ISettingsProvider(Of Object)).CopyTo
      _settingsProviders.CopyTo(array, arrayIndex)
    End Sub

    Public Function Remove(item As ISettingsProvider(Of Object)) As Boolean Implements ICollection(Of ISettingsProvider(Of Object)).Remove
      ' Handlers are detached even if the item is not in the collection.
      RemoveItemHandlers(item)
      Return _settingsProviders.Remove(item)
    End Function

    Public Function GetEnumerator() As IEnumerator(Of ISettingsProvider(Of Object)) Implements IEnumerable(Of ISettingsProvider(Of Object)).GetEnumerator
      Return _settingsProviders.GetEnumerator()
    End Function

    Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
      Return DirectCast(_settingsProviders, IEnumerable).GetEnumerator()
    End Function

#End Region

  End Class

End Namespace
