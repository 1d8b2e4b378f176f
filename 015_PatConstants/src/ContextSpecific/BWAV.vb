' Holds the single "pkeyPrefix" key name for BWAV as a constant.
Namespace ContextSpecific
Public Class BWAV

    Public Const csPKeyPrefix As String = "pkeyPrefix"

End Class
End Namespace
