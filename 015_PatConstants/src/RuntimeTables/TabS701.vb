' Holds ORDINAL and PARENTORDINAL column names under ST01.
Namespace RuntimeTables
    Public Class TabS701
        Public Class ST01
            Public Const csColOrdinal As String = "ORDINAL"
            Public Const csColParentOrdinal As String = "PARENTORDINAL"
        End Class

    End Class
End Namespace
