' Declares one column-name constant, MESSAGE, whose text also appears in TabNotationInfo.ST02.
Namespace RuntimeTables

    Public Class TabNotationError

#Region "Const Table Columns"

        Public Const csColMessage As String = "MESSAGE"

#End Region

    End Class

End Namespace
