' Holds TabSTAT's activity and filter column names, plus the nested ST01 parameter columns and the
' ST01ST01 parameter value.
Namespace RuntimeTables
    Public Class TabSTAT

        Public Const csColActivity As String = "ACTIVITY"
        Public Const csColFilter As String = "FILTER"

        ''' <summary>
        ''' These seven values match TabWrapWofl.ST01 one for one, but the classes are unrelated, so
        ''' each must be changed separately.
        ''' </summary>
        Public Class ST01
            Public Const csColParamName As String = "PARAMNAME"
            Public Const csColParamType As String = "PARAMTYPE"
            'Der nächste ist nur für Infofeldparm vorhanden und repraesentiert den Standort des SFWOFL-Calls
            Public Const csColFIContext As String = "FICONTEXT"
            Public Const csColFIQmode As String = "FIQMODE"
            Public Const csColFIInfoCondParame As String = "FIINFOCONDPARAM"
            Public Const csColValue As String = "VALUE"
            Public Const csColRequired As String = "REQUIRED"

            Public Class ST01ST01
                Public Const csColParamValue As String = "PARAMVALUE"
            End Class
        End Class
    End Class
End Namespace
