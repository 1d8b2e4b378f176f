' Holds main-reason and sub-reason column names.
Namespace RuntimeTables
    Public Class TabS029
        Public Const csColMainReason As String = "MAINREASON"
        Public Const csColSubReason As String = "SUBREASON"
    End Class
End Namespace
