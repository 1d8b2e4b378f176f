''' <summary>
''' Column-name holders of the request tables of PatConstants.TableDefs (whose own QUERY, FILTER, ...
''' are the table properties of the typed DataSet): a variable of a holder names the columns of its
''' table, e.g. "Dim vConst As TableColumns.QUERY" ... vConst.CONTEXT.
''' </summary>
Friend NotInheritable Class TableColumns

    Public NotInheritable Class CLIENTINFO
        Public Const VALUE As String = "VALUE"
    End Class

    Public NotInheritable Class QUERY
        Public Const CONTEXT As String = "CONTEXT"
        Public Const FIRM As String = "FIRM"
        Public Const METHOD As String = "METHOD"
        Public Const TRANSACTIONID As String = "TRANSACTIONID"
    End Class

    Public NotInheritable Class FIELDINFOREQUEST
        Public Const BASECONTEXT As String = "BASECONTEXT"
        Public Const BASEFIRM As String = "BASEFIRM"
        Public Const BASEPKEY As String = "BASEPKEY"
        Public Const FIELDINFOTYPE As String = "FIELDINFOTYPE"
        Public Const GETLISTDIRECTLY As String = "GETLISTDIRECTLY"
        Public Const INFOCONDPARAM As String = "INFOCONDPARAM"
        Public Const INFOCONTEXT As String = "INFOCONTEXT"
        Public Const NODEVALUE As String = "NODEVALUE"
        Public Const OBJECTIDENTIFIER As String = "OBJECTIDENTIFIER"
        Public Const PKEYBEZFILTER As String = "PKEYBEZFILTER"
        Public Const QMODE As String = "QMODE"
        Public Const [READONLY] As String = "READONLY"
        Public Const TAG As String = "TAG"
    End Class

    Public NotInheritable Class FILTER
    End Class

    Public NotInheritable Class FILEREQUEST
    End Class

    Public NotInheritable Class COPYINTOFIRM
    End Class

End Class
