' Holds two column names, VALTYP and VALALLIGN.
Namespace RuntimeTables
    Public Class TabI563
        Public Const csColValTyp As String = "VALTYP"
        Public Const csColValAllign As String = "VALALLIGN"
    End Class
End Namespace
