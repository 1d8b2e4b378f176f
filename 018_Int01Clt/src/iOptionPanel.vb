''' <summary>
''' Writes settings into, and reads them from, a passed ApplicationSettings reference.
''' </summary>
Public Interface IOptionPanel
    Sub StoreSettings(ByRef appSettings As Int01Clt.ApplicationSettings)
    Sub LoadSettings(ByRef appSettings As Int01Clt.ApplicationSettings)
End Interface
