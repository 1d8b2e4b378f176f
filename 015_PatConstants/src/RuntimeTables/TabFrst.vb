' Groups the column names of a runtime table as string constants. The outer class lists the main
' columns, and the nested ST01 and ST03 classes list the columns of two subordinate groups. Nested
' values are reached by full path, such as TabFrst.ST03.csColResourceId.
Namespace RuntimeTables

    Public Class TabFrst

#Region "Const Table Columns"

        Public Const csColStatus As String = "STATUS"
        Public Const csColStatusUser As String = "STATUSUSER"
        ''' <summary>
        ''' STARTTIME, ENDTIME and RECURRENCEINFO are spelled as in TabScheduling, so the same text
        ''' names those columns in both classes.
        ''' </summary>
        Public Const csColStartTime As String = "STARTTIME"
        Public Const csColEndTime As String = "ENDTIME"
        Public Const csColRecurrenceType As String = "RECURRENCETYPE"
        Public Const csColRecurrenceInfo As String = "RECURRENCEINFO"
        Public Const csColTermType As String = "TERMTYPE"
        Public Const csColAllday As String = "ALLDAY"
        Public Const csColLocation As String = "LOCATION"
        Public Const csColDetailDescription As String = "DETAILDESCRIPTION"
        Public Const csColReason As String = "REASON"
        Public Const csColActivity As String = "ACTIVITY"
        Public Const csColBeTeKe As String = "BETEKE"
        Public Const csColDeadline As String = "DEADLINE"
        Public Const csColWithEndTime As String = "WITHENDTIME"
        Public Const csColWithReminder As String = "WITHREMINDER"
        Public Const csColOurReference As String = "OURREFERENCE"
        ''' <summary>
        ''' VNRE is also a value in TabS055. There, however, the GALBETO-named member stores
        ''' FRSTCNTX rather than GALBETO.
        ''' </summary>
        Public Const csColVNRE As String = "VNRE"
        Public Const csColGALBETO As String = "GALBETO"
        Public Const csColStatusDat As String = "STATUSDAT"
        Public Const csColTerTxt As String = "TERTXT"

#End Region

        Public Class ST01

#Region "Const Columns"
            ''' <summary>
            ''' These are the same two strings as in TabDeci.St01, declared in the opposite order.
            ''' Declaration order has no effect on constants.
            ''' </summary>
            Public Const csColAdrsId As String = "ADRSID"
            Public Const csColAdrsFunction As String = "ADRSFUNCTION"

#End Region

        End Class


        Public Class ST03

#Region "Const Columns"
            Public Const csColResourceId As String = "RESOURCEID"

#End Region

        End Class

    End Class

End Namespace
