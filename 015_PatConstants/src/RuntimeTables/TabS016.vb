' Holds a single column name, PARTFACTOR.
Namespace RuntimeTables
    Public Class TabS016
        Public Const csColPartFactor As String = "PARTFACTOR"
    End Class
End Namespace
