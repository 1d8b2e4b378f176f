' Declares six column-name constants for a runtime table. TERMTYPE and REASON are the same strings
' as in TabFrst, and each DESC value extends the name before it.
Namespace RuntimeTables

    Public Class TabManSurrogates

#Region "Const Table Columns"

        Public Const csColDateID As String = "DATEID"
        Public Const csColDateIDDesc As String = "DATEIDDESC"
        Public Const csColManDate As String = "MANDATE"
        Public Const csColTermType As String = "TERMTYPE"
        Public Const csColReason As String = "REASON"
        Public Const csColReasonDesc As String = "REASONDESC"

#End Region

    End Class

End Namespace
