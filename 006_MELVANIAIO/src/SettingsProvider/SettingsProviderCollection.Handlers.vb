Imports System.ComponentModel

Namespace SettingsProvider
  Partial Public MustInherit Class SettingsProviderCollection(Of TSettings As {Class, New})

    ''' <summary>
    ''' A change reported by a contained provider is reported by the collection as its own.
    ''' </summary>
    Private Sub AddItemHandlers(item As ISettingsProvider(Of Object))
      If item IsNot Nothing Then AddHandler item.PropertyChanged, AddressOf ItemPropertyChangedHandler
    End Sub

    Private Sub RemoveItemHandlers(item As ISettingsProvider(Of Object))
      If item IsNot Nothing Then RemoveHandler item.PropertyChanged, AddressOf ItemPropertyChangedHandler
    End Sub

    Private Sub ItemPropertyChangedHandler(sender As Object, e As PropertyChangedEventArgs)
      OnPropertyChanged(New SettingsChangedEventArgs(Me, e.PropertyName))
    End Sub

  End Class
End Namespace
