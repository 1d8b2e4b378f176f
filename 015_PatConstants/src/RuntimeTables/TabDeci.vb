' Defines column-name constants for a runtime table and its nested groups St01, St02 and St04.
' Each value is an upper-case string used as the column key.
Namespace RuntimeTables
    Public Class TabDeci
#Region "Const Table Columns"
        Public Const csColPtmgId As String = "PTMGID"
        Public Const csColPtvlId As String = "PTVLID"
        Public Const csColDecisionDate As String = "DECISIONDATE"
#End Region

        ''' <summary>
        ''' ADRSID and ADRSFUNCTION have the same text as in TabFrst.ST01. VB identifiers ignore
        ''' case, so St01 and ST01 are the same name, but each class stays scoped to its own outer
        ''' class.
        ''' </summary>
        Public Class St01
#Region "Const Table Columns"
            Public Const csColAdrsFunction As String = "ADRSFUNCTION"
            Public Const csColAdrsId As String = "ADRSID"
#End Region
        End Class

        Public Class St02
#Region "Const Table Columns"
            Public Const csColQuestion As String = "QUESTION"
            Public Const csColAnswerIdBer As String = "ANSWERIDBER"
#End Region
        End Class

        Public Class St04
#Region "Const Table Columns"
            Public Const csColSignerAdrsFunction As String = "SIGNERADRSFUNCTION"
            Public Const csColSignerAdrsId As String = "SIGNERADRSID"
            Public Const csColSigndate As String = "SIGNDATE"
            Public Const csColSigned As String = "SIGNED"
#End Region
        End Class

    End Class ' TabDeci
End Namespace
