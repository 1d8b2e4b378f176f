' Holds the column-name constants of a runtime table and its nested St01 group. The St01 values
' TIMESTAMP, OBJECTID, STATUS and DESCRIPTION recur in TabStatusLogDetail.
Namespace RuntimeTables

    Public Class TabStatusLog

#Region "Const Table Columns"

        Public Const csColLogStatus As String = "LOGSTATUS"
        Public Const csColStartTime As String = "STARTTIME"
        Public Const csColEndTime As String = "ENDTIME"
        Public Const csColOkUseByDate As String = "OKUSEBYDATE"
        Public Const csColContext As String = "CONTEXT"

#End Region

        Public Class St01

#Region " Const Table Columns"

            Public Const csColTimeStamp As String = "TIMESTAMP"
            Public Const csColObjectContext As String = "OBJECTCONTEXT"
            Public Const csColObjectId As String = "OBJECTID"
            Public Const csColStatus As String = "STATUS"
            ''' <summary>
            ''' The member is spelled csColDecsription, but its value is DESCRIPTION. Match on the
            ''' value.
            ''' </summary>
            Public Const csColDecsription As String = "DESCRIPTION"
            Public Const csColMoreInfo As String = "MOREINFO"

#End Region
        End Class

    End Class

End Namespace
