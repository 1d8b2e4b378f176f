' Holds the two column names of TabCONF as string constants.
Namespace RuntimeTables

    Public Class TabCONF
        Public Const csColConfFirm As String = "CONF_FIRM"

        Public Const csColConfValue As String = "CONF_CONFVALUE"
    End Class

End Namespace
