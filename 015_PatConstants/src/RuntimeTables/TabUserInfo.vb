' Holds LAN and WORKSTATION column names.
Namespace RuntimeTables
    Public Class TabUserInfo
        Public Const csLAN As String = "LAN"
        Public Const csWorkStation As String = "WORKSTATION"
    End Class
End Namespace
