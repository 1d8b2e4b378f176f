' Declares four column-name constants whose values equal four of those in TabStatusLog.St01, so
' both classes name those columns with the same text.
Namespace RuntimeTables

    Public Class TabStatusLogDetail
#Region "Const Table Columns"

        Public Const csColTimestamp As String = "TIMESTAMP"
        Public Const csColObjectId As String = "OBJECTID"
        Public Const csColStatus As String = "STATUS"
        Public Const csColDescription As String = "DESCRIPTION"

#End Region

    End Class
End Namespace
