' Holds column names for a table describing value fields. These cover attribute type, value-list
' context and parameter, null handling (INSTEADOFNULL, NULLVALUEALLOWED), optional date and
' reference columns, and a query mode.
Namespace RuntimeTables
    Public Class TabS018
        Public Const csColATRTYPE As String = "ATRTYPE"
        Public Const csColCaptionDate As String = "CAPTIONDATE"
        Public Const csColValueListContext As String = "VALUELISTCONTEXT"
        Public Const csColValueListParam As String = "VALUELISTPARAM"
        Public Const csColInsteadOfNull As String = "INSTEADOFNULL"
        Public Const csColNullValueAllowed As String = "NULLVALUEALLOWED"
        Public Const csColWithDate As String = "WITHDATE"
        Public Const csColWithReference As String = "WITHREFERENCE"
        Public Const csColVarFieldQMode As String = "VARFIELDQMODE"
    End Class
End Namespace
