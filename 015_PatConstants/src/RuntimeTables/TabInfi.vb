' Declares a single column-name constant, LISTPKEY, for a runtime table.
Namespace RuntimeTables
    Public Class TabInfi
#Region "Const Table Columns"
        Public Const csColListPKey As String = "LISTPKEY"

#End Region
    End Class
End Namespace
