' Holds three column names for the nested ST01 class, including a ROWINDEX and a COLVINDEX.
Namespace RuntimeTables
    Public Class TabI565
        Public Class ST01
            Public Const csColBiblId As String = "BIBLID"
            Public Const csColColVIndex As String = "COLVINDEX"
            Public Const csColRowIndex As String = "ROWINDEX"

        End Class
    End Class

End Namespace
