''' <summary>
''' Holds the small client's version number as a fixed string constant.
''' </summary>
Public Class SmallClient
    Public Const SmallClientVersionNumber As String = "1.0.0.0"
End Class
