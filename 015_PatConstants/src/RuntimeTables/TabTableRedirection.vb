Namespace RuntimeTables

    ''' <summary> Tab for TableRedirection Struzt:CRNCYTabSE 
    '''           HISTORY</summary>
    Public Class TabTableRedirection
        ''' <summary>
        ''' SCHEMA and TABLENAME are column names of this table, not a schema or a table themselves.
        ''' </summary>
        Public Const csSchema As String = "SCHEMA"
        Public Const csTableName As String = "TABLENAME"
    End Class
End Namespace
