' Holds column names for a table with institute, department, CLST, FAMI and ACTIVE columns.
Namespace RuntimeTables
    Public Class TabMASS
        Public Const csInstitut As String = "INSTITUT"
        Public Const csDepartment As String = "DEPARTMENT"
        Public Const csClst As String = "CLST"
        Public Const csFami As String = "FAMI"
        Public Const csActive As String = "ACTIVE"

    End Class
End Namespace
