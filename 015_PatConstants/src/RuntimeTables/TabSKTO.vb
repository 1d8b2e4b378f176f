' Declares the column-name constants of a runtime table. Each member name is csCol followed by its
' value, so the string can be read straight from the name. BEZEICHNUNG is shared with TabTala and
' TabNERO.ST02.
Namespace RuntimeTables

    Public Class TabSKTO

#Region "Const Table Columns"

        Public Const csColASLHAB As String = "ASLHAB"
        Public Const csColASLSOL As String = "ASLSOL"
        Public Const csColASLSUS As String = "ASLSUS"
        Public Const csColBANKNAM As String = "BANKNAM"
        Public Const csColBEBUBIS As String = "BEBUBIS"
        Public Const csColBEMDAT As String = "BEMDAT"
        Public Const csColBEMERKUNG As String = "BEMERKUNG"
        Public Const csColBERSTA As String = "BERSTA"
        Public Const csColBESTDAT As String = "BESTDAT"
        Public Const csColBEZEICHNUNG As String = "BEZEICHNUNG"
        Public Const csColBLZ As String = "BLZ"
        Public Const csColBWADAT As String = "BWADAT"
        Public Const csColBWAIDBER As String = "BWAIDBER"

#End Region

    End Class

End Namespace
