' Holds INPUTVALUE and WEIGHTVALUE column names under ST01.
Namespace RuntimeTables
    Public Class TabWGHT
        Public Class ST01
            Public Const csColInputValue As String = "INPUTVALUE"
            Public Const csColWeightValue As String = "WEIGHTVALUE"
        End Class
    End Class
End Namespace
