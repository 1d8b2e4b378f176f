' Holds column-name constants for a runtime table, a nested ST01 group with a deeper n group, and
' an ST02 group. Nested values are reached by full path, for example TabReport.ST01.n.csColQMode.
Namespace RuntimeTables
    Public Class TabReport
#Region "Const Table Columns"
        Public Const csColContext As String = "CONTEXT"
        Public Const csColUseOnlyListData As String = "USEONLYLISTDATA"
        ''' <summary>
        ''' REPORTINGXML is also the value of TabReporting.csColReportingXML.
        ''' </summary>
        Public Const csColReportingXML As String = "REPORTINGXML"
#End Region

        Public Class ST01
#Region "Const Table Columns"
            Public Const csColWorkflow As String = "WORKFLOW"
#End Region
            Public Class n
#Region "Const Table Columns"
                Public Const csColParametername As String = "PARAMETERNAME"
                Public Const csColParameterwert As String = "PARAMETERWERT"
                ''' <summary>
                ''' Inside n, the unqualified name csColContext resolves to this member rather than
                ''' the outer one. Both hold CONTEXT, so the result is the same string.
                ''' </summary>
                Public Const csColContext As String = "CONTEXT"
                Public Const csColQMode As String = "QMODE"
                Public Const csColInfoCondParam As String = "INFOCONDPARAM"
                Public Const csColRequired As String = "REQUIRED"
                ''' <summary>
                ''' The leading ¤ keeps this value distinct from csColContext, which holds plain
                ''' CONTEXT. The next line does the same for INFOCONDPARAM.
                ''' </summary>
                Public Const csColAnalyzedContext As String = "¤CONTEXT"
                Public Const csColAnalyzedInfoCondParam As String = "¤INFOCONDPARAM"
#End Region
            End Class
        End Class
        Public Class ST02
#Region "Const Table Columns"
            Public Const csColForeignPKEY As String = "FOREIGNPKEY"
#End Region
        End Class
    End Class
End Namespace
