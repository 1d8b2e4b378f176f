' Declares four column-name constants. OBJECTID, STATUS and DESCRIPTION are spelled as in
' TabStatusLogDetail.
Namespace RuntimeTables
    Public Class TabWorkStatus
#Region "Const Table Columns"
        Public Const csColObjectId As String = "OBJECTID"
        Public Const csColStatus As String = "STATUS"
        Public Const csColDescription As String = "DESCRIPTION"
        Public Const csColUpdate As String = "UPDATE"
#End Region
    End Class
End Namespace
