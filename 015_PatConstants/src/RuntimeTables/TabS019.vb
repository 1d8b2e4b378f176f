' Holds a GUID-value and a text-value column name under St01.
Namespace RuntimeTables
    Public Class TabS019
        Public Class St01
            Public Const csColValueGuid As String = "VALUEGUID"
            Public Const csColValueText As String = "VALUETEXT"
        End Class
    End Class
End Namespace
