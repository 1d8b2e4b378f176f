' Declares the column-name constants of a runtime table as upper-case strings. The values DOMAIN
' and TABLENAME are also declared in TabNERO and TabNERO.ST01, so both classes name those columns
' with identical text.
Namespace RuntimeTables

    Public Class TabNGEN

#Region "Const Table Columns"

        Public Const csColDomain As String = "DOMAIN"
        Public Const csColTableName As String = "TABLENAME"
        Public Const csColColName As String = "COLNAME"
        Public Const csColQMode As String = "QMODE"
        Public Const csColPREFIX As String = "PREFIX"
        Public Const csColSequenceName As String = "SEQUENCENAME"
        Public Const csColCorrectAlg As String = "CORRECTALG"
        Public Const csColFormat As String = "FORMAT"
        Public Const csColLoopIfNextMode As String = "LOOPIFNEXTMODE"
        Public Const csColNextVal As String = "NEXTVAL"

#End Region

    End Class

End Namespace
