' Holds the column-name constants of a runtime table and, in St01, of a nested group whose values
' all begin with PARAM. Each value is the upper-case form of its member name.
Namespace RuntimeTables


    Public Class TabJobs
#Region "Const Table Columns"
        Public Const csColContext As String = "CONTEXT"
        Public Const csColMethod As String = "METHOD"

#End Region

        ''' <summary>
        ''' The PARAM prefix keeps every St01 value distinct from the outer CONTEXT and METHOD.
        ''' </summary>
        Public Class St01
#Region "Const Table Columns"
            Public Const csColParamName As String = "PARAMNAME"
            Public Const csColParamType As String = "PARAMTYPE"
            Public Const csColParamContext As String = "PARAMCONTEXT"
            Public Const csColParamQmode As String = "PARAMQMODE"
            Public Const csColParamCaption As String = "PARAMCAPTION"
            Public Const csColParamTooltip As String = "PARAMTOOLTIP"
            Public Const csColParamOptional As String = "PARAMOPTIONAL"
#End Region
        End Class
    End Class

End Namespace
