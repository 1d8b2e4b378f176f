' Event data for a settings property change that also carries the ISettingsProvider that raised
' it, next to an empty serializable SettingsProvider base.
Imports System.ComponentModel

Namespace SettingsProvider
Public Class SettingsChangedEventArgs
    Inherits PropertyChangedEventArgs

    ''' <summary>
    ''' propertyName goes to PropertyChangedEventArgs; source is stored as given.
    ''' </summary>
    Public Sub New(ByVal source As ISettingsProvider, ByVal propertyName As String)
        MyBase.New(propertyName)

        _Source = source
    End Sub

    Private _Source As ISettingsProvider
    Public ReadOnly Property Source As ISettingsProvider
        Get
            Return _Source
        End Get
    End Property

End Class
''' <summary> <see cref="SettingsProviderBase(Of TSettings)" /> for accessing and managing class <typeparamref name="TSettings" />.</summary>
<Serializable>
Public MustInherit Class SettingsProvider(Of TSettings As Class)
    Inherits SettingsProviderBase(Of TSettings)

    Protected Sub New()
    End Sub

End Class
End Namespace
