''' <summary>
''' Holds two fixed 32-character hex strings: an LFLD activity ID and a qualified name.
''' </summary>
Public Class WOFLIds
    Public Const csLFLDActivityId As String = "44cab1b1f643429a8cf6788a3b03e35a"

    Public Const csLFLDActivityQualifiedName As String = "1087df82a2dc42a4b2d25509b4ba6e58"
End Class
