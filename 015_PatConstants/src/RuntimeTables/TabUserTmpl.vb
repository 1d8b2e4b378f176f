' Holds a single column name, TEMPLATE.
Namespace RuntimeTables
    Public Class TabUserTmpl
        Public Const csColTemplate As String = "TEMPLATE"
    End Class
End Namespace
