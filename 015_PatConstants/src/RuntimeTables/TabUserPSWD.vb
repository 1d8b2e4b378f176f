' Holds column names for user password settings on the main table, and for nested St04, ST06, ST09
' and UserVariables classes.
Namespace RuntimeTables
    Public Class TabUserPSWD
        Public Const csColNOPWFP As String = "NOPWFP"
        Public Const csColPWRUNOUT As String = "PWRUNOUT"
        Public Const csColPWRUNOUTDAYS As String = "PWRUNOUTDAYS"
        Public Const csColPWRUNOUTSTART As String = "PWRUNOUTSTART"
        Public Const csColNEWPW As String = "NEWPW"
        Public Const csColPasswordHash As String = "PASSWORDHASH"
        ''' <summary>
        ''' The members say Cnst, but the values are plain column names, for example STANDORT.
        ''' </summary>
        Public Const csCnstProfiles As String = "CNSTPROFILEBER"
        Public Const csCnstStandort As String = "STANDORT"

        ''' <summary>
        ''' Visual Basic resolves identifiers without regard to case, so TabUserPSWD.ST04 also
        ''' reaches St04 from Visual Basic code.
        ''' </summary>
        Public Class St04
            Public Const csSaveLastTabs = "SAVELASTTABS"
            Public Const csLastTabs = "LASTTABS"
        End Class

        Public Class ST06
            ''' <summary>
            ''' PROTOCOL, SERVER and PATH repeat the values in TabStorage.ST01.
            ''' </summary>
            Public Const csColProtocol As String = "PROTOCOL"
            Public Const csColServer As String = "SERVER"
            Public Const csColPath As String = "PATH"
            Public Const csColUserName As String = "USERNAME"
            Public Const csColPassword As String = "PASSWORD"
        End Class

        Public Class ST09
            Public Const csColAuth As String = "AUTH"
            Public Const csColAutoZip As String = "AUTOZIP"
            Public Const csColMakeDoVe As String = "MAKEDOVE"
            Public Const csColDoVeMaskOut As String = "DOVEMASKOUT"

            Public Const csColSenderName As String = "SENDERNAME"
            Public Const csColImapFilter As String = "IMAPFILTER"
            Public Const csColImapFolder As String = "IMAPFOLDER"
            Public Const csColDoVeMaskIn As String = "DOVEMASKIN"
            Public Const csColMSR As String = "MSR"
            ''' <summary>
            ''' PROTOKOLL here and PROTOCOL in ST06 are different strings, so they name different
            ''' columns.
            ''' </summary>
            Public Const csColProtokoll As String = "PROTOKOLL"
        End Class

        Public Class UserVariables
            ''' <summary>
            ''' These two members drop the cs prefix, and Id and Value map to VARID and VARVALUE.
            ''' </summary>
            Public Const VariableId = "VARID"
            Public Const VariableValue = "VARVALUE"
        End Class

    End Class
End Namespace
