' Holds the column-name constants of a runtime table and its ST01 group. The values equal those of
' TabDialog, with TEXTID and TEXT here one level shallower than in TabDialog.ST01.q.
Namespace RuntimeTables

    Public Class TabUserControl

#Region "Const Table Columns"

        Public Const csColXaml As String = "XAML"
        Public Const csColCodeBehind As String = "CODEBEHIND"
        Public Const csColCompileXaml As String = "COMPILEXAML"
        Public Const csColDll As String = "DLL"

#End Region

        Public Class ST01

#Region "Const Table Columns"

            Public Const csColTextId As String = "TEXTID"
            Public Const csColText As String = "TEXT"

#End Region

        End Class

    End Class

End Namespace
