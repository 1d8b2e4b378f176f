' Declares one column-name constant, CATEGORY, for a runtime table.
Namespace RuntimeTables
    Public Class TabNote
#Region "Const Table Columns"
        Public Const csColCategory As String = "CATEGORY"
#End Region
    End Class
End Namespace
