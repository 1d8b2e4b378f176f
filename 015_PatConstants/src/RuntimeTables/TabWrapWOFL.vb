Namespace RuntimeTables
    Public Class TabWrapWofl

        Public Const csColActivityQualifiedName As String = "ACTIVITYQUALIFIEDNAME"

        ''' <summary>
        ''' This ST01 repeats TabSTAT.ST01 value for value. The two classes are independent, so a
        ''' change in one must be copied into the other by hand.
        ''' </summary>
        Public Class ST01
            Public Const csColParamName As String = "PARAMNAME"
            Public Const csColParamType As String = "PARAMTYPE"
            'Der nächste ist nur für Infofeldparm vorhanden und repraesentiert den Standort des SFWOFL-Calls
            ' aD 10.00.07 Plugin 1 kann bleiben, bei Plugin 10 sind die Parameter aber vertauscht, da die
            ' Fileds in der Reihenfolge angefasst und hinzugefügt werden (31.08.2011 - wegen P6-Auftrag)
            Public Const csColFIContext As String = "FICONTEXT"
            Public Const csColFIQmode As String = "FIQMODE"
            ''' <summary>
            ''' The member name ends in Parame, but the column is FIINFOCONDPARAM.
            ''' </summary>
            Public Const csColFIInfoCondParame As String = "FIINFOCONDPARAM"
            Public Const csColValue As String = "VALUE"
            Public Const csColRequired As String = "REQUIRED"
        End Class
    End Class
End Namespace
