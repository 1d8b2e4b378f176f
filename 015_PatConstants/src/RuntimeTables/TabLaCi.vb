' Holds the column names of a nested ST01 class, pairing LAND with VALUE and RANK.
Namespace RuntimeTables
    Public Class TabLaCi
        Public Class ST01
            Public Const csColLand As String = "LAND"
            Public Const csColValue As String = "VALUE"
            Public Const csColRank As String = "RANK"
        End Class
    End Class
End Namespace
