' Holds an XVALUE and YVALUE column pair for a nested ST01 class.
Namespace RuntimeTables
    Public Class TabRiRe
        Public Class ST01
            Public Const csColXValue As String = "XVALUE"
            Public Const csColYValue As String = "YVALUE"
        End Class
    End Class
End Namespace
