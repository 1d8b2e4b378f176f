' Holds the single PERSFKTIDBER column name as a string constant.
Namespace RuntimeTables
    Public Class TabFIPA

        Public Const csColPersFktIdBer As String = "PERSFKTIDBER"

    End Class
End Namespace
