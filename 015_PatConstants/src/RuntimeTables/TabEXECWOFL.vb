Namespace RuntimeTables
    ''' <summary>
    ''' RTab containing real ExecuteWOFL Calls for Statistic purposes
    ''' </summary>
    '''<history>
    '''02.07.04   new</history>
    Public Class TabEXECWOFL
        ''' <summary>
        ''' The context column here is GALBETO, while TabHistGalbeto uses CONTEXT.
        ''' </summary>
        Public Const csColContext As String = "GALBETO"
        Public Const csColEvents As String = "EVENTS"
        Public Const csColFilter As String = "FILTER"
        ''' <summary>
        ''' The category column is KATEGORIE, not ACTIVITYCATEGORY as in TabWofl.ST02.
        ''' </summary>
        Public Const csColCategory As String = "KATEGORIE"
        Public Const csColWrapWoflIdentifier As String = "WRAPWOFLID"
        Public Const csColIconId As String = "ICON"
    End Class
End Namespace
