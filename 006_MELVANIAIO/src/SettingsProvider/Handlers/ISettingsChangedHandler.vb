Namespace SettingsProvider.Handlers
Public Interface ISettingsChangedHandler(Of TSettings As Class)

End Interface

''' <summary>
''' The protected constructor means only derived types can create instances.
''' </summary>
Public MustInherit Class SettingsChangedHandlerBase(Of TSettings As Class)
    Implements ISettingsChangedHandler(Of TSettings)

    Protected Sub New()
    End Sub

End Class
End Namespace
