' Declares a configuration section class with an internal method that takes another instance as
' its source.
Imports System.Configuration
Public Class ColorSettings
    Inherits ConfigurationSection

    Friend Sub CopyValuesFrom(ByVal quelle As ColorSettings)
    End Sub
End Class
