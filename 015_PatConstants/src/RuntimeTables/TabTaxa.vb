' Declares seven column-name constants for a runtime table, all beginning with TAXLI and ending
' with BER. TAXLIFÄLLBER contains a non-ASCII letter that has to be kept exactly as written.
Namespace RuntimeTables

    Public Class TabTaxa

#Region "Const Table Columns"

        Public Const csColTAXLITYPBER As String = "TAXLITYPBER"
        Public Const csColTAXLISTABER As String = "TAXLISTABER"
        Public Const csColTAXLIANLBER As String = "TAXLIANLBER"
        Public Const csColTAXLIFÄLLBER As String = "TAXLIFÄLLBER"
        Public Const csColTAXLISTUBER As String = "TAXLISTUBER"
        Public Const csColTAXLISUDBER As String = "TAXLISUDBER"
        Public Const csColTAXLIBEASTBER As String = "TAXLIBEASTBER"


#End Region

    End Class

End Namespace
