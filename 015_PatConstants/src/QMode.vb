''' <summary>
''' Holds the three four-letter query mode codes DESC, SDSC and MENU.
''' </summary>
Public Class QMode
    Public Const csQModeDesc As String = "DESC"
    Public Const csQModeSdsc As String = "SDSC"
    Public Const csQModeMenu As String = "MENU"
End Class
