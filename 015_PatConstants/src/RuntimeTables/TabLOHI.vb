' Holds the USERID, ADRSID, LOGINTIME and IP column names as string constants.
Namespace RuntimeTables
    Public Class TabLOHI
        Public Const csColUserID As String = "USERID"
        Public Const csColADRSID As String = "ADRSID"
        Public Const csColLogintime As String = "LOGINTIME"
        Public Const csColIP As String = "IP"
    End Class
End Namespace
