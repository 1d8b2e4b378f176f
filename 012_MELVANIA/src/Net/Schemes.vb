' Lowercase scheme names that the proxy code uses as dictionary keys and "name=" prefixes; the
' private constructor blocks instantiation.
Namespace Net

  Public NotInheritable Class Schemes
    Public Const Http As String = "http"

    Public Const Https As String = "https"

    Public Const Socks As String = "socks"

    Public Const Socks4 As String = "socks4"

    Public Const Ftp As String = "ftp"

    Public Const Chrome As String = "chrome"

    Private Sub New()
    End Sub

  End Class

End Namespace
