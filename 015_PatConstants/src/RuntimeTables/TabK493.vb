' Declares two column-name constants, STANDARD and GILTALSGESCHL, for a runtime table.
Namespace RuntimeTables

    Public Class TabK493

#Region "Const Table Columns"

        Public Const csColStandard As String = "STANDARD"
        Public Const csColGiltAlsGeschl As String = "GILTALSGESCHL"

#End Region

    End Class

End Namespace
