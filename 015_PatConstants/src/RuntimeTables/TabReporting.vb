' Declares one column-name constant, REPORTINGXML, with the same text as
' TabReport.csColReportingXML.
Namespace RuntimeTables
    Public Class TabReporting
#Region "Const Table Columns"
        Public Const csColReportingXML As String = "REPORTINGXML"
#End Region
    End Class
End Namespace
