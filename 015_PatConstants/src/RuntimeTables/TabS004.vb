' Holds three column names: EQUAL, UP and DOWN.
Namespace RuntimeTables
    Public Class TabS004
        Public Const csColEqual As String = "EQUAL"
        Public Const csColUp As String = "UP"
        Public Const csColDown As String = "DOWN"
    End Class
End Namespace
