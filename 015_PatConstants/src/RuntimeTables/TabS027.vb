' Holds a single column name, COLOR.
Namespace RuntimeTables
    Public Class TabS027
        Public Const csColColor As String = "COLOR"

    End Class
End Namespace
