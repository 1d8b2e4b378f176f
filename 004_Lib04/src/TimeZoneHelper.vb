''' <summary>
''' Decides for each DateTime column of a DataTable whether to switch its DateTimeMode to
''' Unspecified, which turns off time-zone shifting, or to leave it unchanged, and logs every
''' decision. START_ZEIT, END_ZEIT, TIMESTAMP and the listed Rlpp columns are always left as they
''' are. The DATUMÄN1-3, DATUMZU and STATUSDAT columns are left unchanged only when the table counts
''' as Dove, a check made once per call and held in a nullable flag. SDATE depends on the presence
''' of a TIMESTAMP column, and all remaining DateTime columns are switched.
''' </summary>
Public Class TimeZoneHelper


    Public Shared Sub ProcessTimeZone(ByRef dt As DataTable)
        ETWLogging.RalsaliaEventSource.Instance.Info("TimeZoneHelper.ProcessTimeZone()")


        ' Stays Nothing until a Dove-dependent column is met, so the column check runs at most
        ' once per call.
        Dim bIsDove As Boolean?
        For Each dc As DataColumn In dt.Columns
            ' Columns of any other type are left untouched.
            If dc.DataType = Type.GetType("System.DateTime") Then
                If {"DATUMÄN1", "DATUMÄN2", "DATUMÄN3", "DATUMZU"}.Contains(dc.ColumnName) Then
                    ' List of known Dove Date columns
                    SetIsDoveFlag(bIsDove, dt)
                    If bIsDove Then
                        SetColumnAsDateTime(dc)
                    Else
                        SetColumnOnlyAsDate(dc)
                    End If
                ElseIf dc.ColumnName = "STATUSDAT" Then
                    ' Only Dove...
                    SetIsDoveFlag(bIsDove, dt)
                    If bIsDove Then
                        SetColumnAsDateTime(dc)
                    Else
                        SetColumnOnlyAsDate(dc)
                    End If
                ElseIf {"START_ZEIT", "END_ZEIT"}.Contains(dc.ColumnName) Then
                    ' Beide Dove und Rlpp
                    SetColumnAsDateTime(dc)
                ElseIf dc.ColumnName = "TIMESTAMP" Then
                    ' Beide
                    SetColumnAsDateTime(dc)
                ElseIf dc.ColumnName = "SDATE" Then
                    ' SDATE keeps its mode only when the table also has TIMESTAMP; without it,
                    ' SDATE becomes Unspecified.
                    If dt.Columns.Contains("TIMESTAMP") Then
                        SetColumnAsDateTime(dc)
                    Else
                        SetColumnOnlyAsDate(dc)
                    End If
                ElseIf {"DOMEDAT", "DONEDATETAX", "DONEDATEWOFL", "EDITDATÄN1", "EDITDATÄN2", "EDITDATÄN3", "EDITDATZU",
                        "EMAILDAT", "MAPABZDAT", "MAPCLOSEDAT", "MAPEMPFDAT", "MAPFREIDAT", "MAPGESDAT", "MAPSENDDAT",
                        "MAPZRKDAT", "TXTDATUMÄN", "TXTDATUMZU"}.Contains(dc.ColumnName) Then
                    ' List of known Rlpp Date columns
                    SetColumnAsDateTime(dc)
                Else
                    ' Else all other Date time columns must be manually configured
                    SetColumnOnlyAsDate(dc)
                End If
            End If
        Next

    End Sub

    Private Shared Sub SetIsDoveFlag(ByRef bIsDove As Boolean?, ByRef dt As DataTable)
        ' Only the first call per table decides; ByRef keeps the result in the caller's variable
        ' for later columns.
        If bIsDove Is Nothing Then
            If dt.Columns.Contains("DOMEDAT") OrElse dt.Columns.Contains("EDITDATÄN1") OrElse dt.Columns.Contains("EMAILDAT") Then
                ' Legacy Abfrage.. geht so auch nur für Dove
                bIsDove = True
            Else
                bIsDove = False
            End If
        End If
    End Sub

    Private Shared Sub SetColumnOnlyAsDate(ByRef col As DataColumn)
        ETWLogging.RalsaliaEventSource.Instance.DBWCFTimeZoneShiftInfo("TimeZoneHelper.ProcessTimeZone(): setting DateTimeMode of " & col.ColumnName & " to DataSetDateTime.Unspecified -> Timezoneshift deactivated")
        ' Unspecified values are serialized without a time-zone offset, so they are not shifted
        ' when read in another zone.
        col.DateTimeMode = DataSetDateTime.Unspecified
    End Sub

    Private Shared Sub SetColumnAsDateTime(ByRef col As DataColumn)
        ' Only logs; the column keeps its current DateTimeMode.
        ETWLogging.RalsaliaEventSource.Instance.DBWCFTimeZoneShiftInfo("TimeZoneHelper.ProcessTimeZone(): Do not change DateTimeMode of " & col.ColumnName & "-> Timezoneshift not deactivated")
    End Sub

End Class
