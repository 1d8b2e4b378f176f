' A single constant holding the code SVR for a LAN server.
Namespace ContextSpecific
Public Class UserPath
  Public Const csLANServer As String = "SVR"
End Class
End Namespace
