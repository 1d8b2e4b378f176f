' Declares the column-name constants of a runtime table. The three TGTINFO columns differ only in
' their trailing digit, 1 to 3, and CONTEXT has the same spelling as in TabJobs, TabReport and
' TabStatusLog.
Namespace RuntimeTables

    Public Class TabTNot

#Region "Const Table Columns"

        Public Const csColNotationPkey As String = "NOTATIONPKEY"
        Public Const csColDueDateRule As String = "DUEDATERULE"
        Public Const csColContext As String = "CONTEXT"
        Public Const csColActivityPKey As String = "ACTIVITYPKEY"
        Public Const csColTgtDescription As String = "TGTDESCRIPTION"
        Public Const csColTgtInfo1 As String = "TGTINFO1"
        Public Const csColTgtInfo2 As String = "TGTINFO2"
        Public Const csColTgtInfo3 As String = "TGTINFO3"
        Public Const csColDoubleSpacedRules As String = "DOUBLESPACEDRULES"
        Public Const csColDescription As String = "DESCRIPTION"

#End Region

    End Class

End Namespace
