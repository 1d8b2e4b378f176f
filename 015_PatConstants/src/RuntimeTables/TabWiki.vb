' Holds column-name constants for a runtime table and its groups ST01, ST02 and ST03. The outer
' csColNamespace stores NSPACE rather than its member name, and REFCONTEXT and REFID in ST01 match
' TabCOMU.ST02.
Namespace RuntimeTables

    Public Class TabWiki

#Region "Const Table Columns"

        Public Const csColTitle As String = "TITLE"
        Public Const csColKommentar As String = "KOMMENTAR"
        Public Const csColNamespace As String = "NSPACE"

#End Region

        Public Class ST01

#Region "Const Table Columns"

            Public Const csColRefContext As String = "REFCONTEXT"
            Public Const csColRefID As String = "REFID"
            Public Const csColPreferredPage As String = "PREFERREDPAGE"

#End Region

        End Class


        Public Class ST02

#Region "Const Table Columns"

            Public Const csColContent As String = "CONTENT"
            Public Const csColCultureInfo As String = "CULTUREINFO"

#End Region

        End Class

        Public Class ST03

#Region "Const Table Columns"

            Public Const csColKeyword As String = "KEYWORD"

#End Region

        End Class

    End Class

End Namespace
