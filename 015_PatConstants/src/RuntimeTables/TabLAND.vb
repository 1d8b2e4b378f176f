' Holds a single column name, KRZNAM.
Namespace RuntimeTables
    Public Class TabLAND
        Public Const csColKrznam As String = "KRZNAM"
    End Class
End Namespace
