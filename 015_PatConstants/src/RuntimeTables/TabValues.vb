' Holds a generic ID and VALUE column pair.
Namespace RuntimeTables
    Public Class TabValues
        Public Const csId As String = "ID"
        Public Const csValue As String = "VALUE"
    End Class
End Namespace
