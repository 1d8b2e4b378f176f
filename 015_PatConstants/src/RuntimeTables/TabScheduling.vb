' Declares the column-name constants of a runtime table. csColAppointmentType stores the short
' value APPTYPE, while every other member spells out its value.
Namespace RuntimeTables

    Public Class TabScheduling

#Region "Const Table Columns"

        Public Const csColParams As String = "PARAMS"
        Public Const csColStartTime As String = "STARTTIME"
        Public Const csColEndTime As String = "ENDTIME"
        Public Const csColRecurrenceInfo As String = "RECURRENCEINFO"
        Public Const csColActive As String = "ACTIVE"
        Public Const csColAppointmentType As String = "APPTYPE"

#End Region

    End Class

End Namespace
