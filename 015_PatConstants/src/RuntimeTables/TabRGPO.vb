' Holds the single MAGEKY column name as a string constant.
Namespace RuntimeTables
    Public Class TabRGPO
        ''' <summary>Spalte: MasterDataGenericObjectKey</summary>
        Public Const csColMage As String = "MAGEKY"
    End Class
End Namespace
