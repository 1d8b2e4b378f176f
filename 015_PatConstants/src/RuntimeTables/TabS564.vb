' Holds two column names; the second value is QERYPKEY.
Namespace RuntimeTables
    Public Class TabS564
        Public Const csColXDocPattern As String = "XDOCPATTERN"
        Public Const csColXDocQeryPKey As String = "QERYPKEY"
    End Class
End Namespace
