''' <summary>
''' Holds three fixed firm code strings, including the system postfix.
''' </summary>
Public Class Firm
    Public Const FirmSystemPostfix As String = "PSK"
    Public Const Musterfirma As String = "MELRIDOR"
    Public Const Testfirma As String = "PBG"
End Class
