' Holds the THESAURUS and PARENTPKEY column names as string constants.
Namespace RuntimeTables
    Public Class TabK183
        Public Const csColThesaurus As String = "THESAURUS"
        Public Const csColParentPKey As String = "PARENTPKEY"
    End Class
End Namespace
