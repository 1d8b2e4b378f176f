' Defines HEADLINE's PKey prefix, a one-character string constant.
Namespace ContextSpecific
Public Class HEADLINE

    Public Const csPKeyPrefix As String = "—"

End Class
End Namespace
