' Defines the callback a settings provider invokes after its settings change, plus a base class
' that routes that call to an overridable hook.
Namespace SettingsProvider.Handlers
Public Interface ISettingsChangedHandler(Of TSettings As Class)

    ''' <summary>Called by a settings provider when its stored settings changed.</summary>
    Sub OnSettingsChanged(settings As TSettings)

End Interface

Public MustInherit Class SettingsChangedHandlerBase(Of TSettings As Class)
    Implements ISettingsChangedHandler(Of TSettings)

    Protected Sub New()
    End Sub

    ''' <summary>
    ''' The private explicit implementation hides the interface method from derived classes. They
    ''' override SettingsChanged instead, which does nothing by default.
    ''' </summary>
    Private Sub OnSettingsChanged(settings As TSettings) Implements ISettingsChangedHandler(Of TSettings).OnSettingsChanged
        SettingsChanged(settings)
    End Sub

    Protected Overridable Sub SettingsChanged(settings As TSettings)
    End Sub

End Class
End Namespace
