' Holds column names pairing LAND with AGREEMENT.
Namespace RuntimeTables
    Public Class TabS022
        Public Const csColLand As String = "LAND"
        Public Const csColAgreement As String = "AGREEMENT"
    End Class
End Namespace
