' Holds the NAME, USERID, AUDSID and LOGINDT column names as string constants.
Namespace RuntimeTables

    Public Class TABSLMS

        Public Const csColNAME As String = "NAME"

        Public Const csColUSERID As String = "USERID"

        Public Const csColAUDSID As String = "AUDSID"

        Public Const csColLOGINDT As String = "LOGINDT"

    End Class

End Namespace
