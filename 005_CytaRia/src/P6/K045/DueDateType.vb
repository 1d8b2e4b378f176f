' Holds a due-date type read from a model row: its display styling and, for Saturdays, Sundays and
' holidays, whether a due date on such a day may move backward or forward. The constructor reads
' the row, sets each day kind's two flags through Initialize and works out once whether any shift
' is possible. Timeshift then steps day by day through the firm's calendar, fetched from the
' shared data provider. It stops at a day it need not or may not move past.
Imports ObroFen

Namespace P6.K045

    Public Class DueDateType : Inherits MarshalByRefObject
        Public ReadOnly BackColor As Integer
        Public ReadOnly BerGru As String
        Public ReadOnly Bold As Boolean
        Public ReadOnly Description As String
        Public ReadOnly ForeColor As Integer
        Public ReadOnly Italic As Boolean
        Public ReadOnly KlassF As Boolean
        Public ReadOnly Underline As Boolean
        Public ReadOnly WeiVer As Boolean

        Private _firm As String
        Private _backwardHoliday, _backwardSaturday, _backwardSunday,
                _timeshiftAbort As Boolean
        Private _forwardHoliday, _forwardSaturday, _forwardSunday As Boolean

        ''' <summary>
        ''' Liste der Länderschlüssel, denen der Fälligkeitstyp gültig ist. Kann <c>Nothing</c> sein.
        ''' </summary>
        Private _validLandPKeys As Generic.HashSet(Of String)

        Public Sub New(firm As String, mr As ObroFen.Data.ModelRow)
            _firm = firm
            If mr IsNot Nothing Then
                BackColor = mr("HGruFar")
                BerGru = mr("BerGru")
                Bold = mr("Fett")
                Description = mr("BEZEICHNUNG")
                ForeColor = mr("VGruFar")
                Italic = mr("Kursiv")
                KlassF = mr("KlassF")
                Underline = mr("Unterstr")
                WeiVer = mr("WeiVer")
                Initialize(mr, "Fei", _backwardHoliday, _forwardHoliday)
                Initialize(mr, "Sam", _backwardSaturday, _forwardSaturday)
                Initialize(mr, "Son", _backwardSunday, _forwardSunday)

                ' VerlLnd holds country keys separated by spaces; repeated spaces yield empty
                ' entries, which are skipped. When the column is blank the set stays Nothing, so
                ' holidays may shift for every country.
                Dim verlLnd As String = mr("VerlLnd")
                If Not String.IsNullOrWhiteSpace(verlLnd) Then
                    _validLandPKeys = New Generic.HashSet(Of String)
                    For Each landPKey As String In verlLnd.Trim.Split(New Char() {" "c})
                        If Not String.IsNullOrEmpty(landPKey) Then _validLandPKeys.Add(landPKey)
                    Next
                End If
            End If
            ' Computed after the row is read, so a Nothing row leaves all six flags False and
            ' makes every Timeshift call return its input at once.
            _timeshiftAbort = Not (_backwardHoliday OrElse _backwardSaturday OrElse _backwardSunday OrElse
                                   _forwardHoliday OrElse _forwardSaturday OrElse _forwardSunday)

        End Sub

        ''' <summary>
        ''' For the suffix Fei, Sam or Son, reads the columns Kei, Vor and Auf joined with that
        ''' suffix. When the Kei column is True both flags keep their False default, so that day
        ''' kind never shifts; otherwise Vor sets backward and Auf sets forward.
        ''' </summary>
        Private Sub Initialize(mr As ObroFen.Data.ModelRow, suffix As String, ByRef backward As Boolean, ByRef forward As Boolean)
            If Not CBool(mr("Kei" & suffix)) Then
                backward = mr("Vor" & suffix)
                forward = mr("Auf" & suffix)
            End If
        End Sub

        ''' <summary>
        ''' direction comes back as r after moving backward, v after moving forward, or empty when
        ''' the date was not moved; onMissingHolidays receives the year text when no calendar data
        ''' exists for that year.
        ''' </summary>
        Public Function Timeshift(baseDate As Date, Optional ByRef direction As String = Nothing, Optional landPKey As String = Nothing, Optional onMissingHolidays As Action(Of String) = Nothing) As Date
            Dim dataProvider As Contracts.IDataProvider = Common.CommonFunctions.DataProvider
            If _timeshiftAbort OrElse dataProvider Is Nothing OrElse baseDate = Nothing Then
                Return baseDate
            End If
            ' The country restriction applies only to holidays, since the Saturday and Sunday
            ' branches below ignore timeshiftAllowed; a missing landPKey counts as allowed.
            Dim timeshiftAllowed As Boolean = _validLandPKeys Is Nothing OrElse String.IsNullOrEmpty(landPKey) OrElse _validLandPKeys.Contains(landPKey)
            Dim holidayRepo As K505.CalenderInfo = Nothing
            Dim dateType As String
            Dim backward, forward As Boolean
            direction = String.Empty
            Do
                Dim yearText As String = baseDate.Year
                ' The calendar is fetched again only when the current date's year differs from the
                ' loaded calendar's Year text, e.g. after stepping back from 1 January to 31
                ' December.
                If holidayRepo Is Nothing OrElse Not String.Equals(yearText, holidayRepo.Year) Then
                    holidayRepo = dataProvider.GetCalendarInfo(_firm, yearText)
                End If
                If holidayRepo Is Nothing OrElse holidayRepo.Length = 0 Then
                    ' Returns the date reached so far, which earlier iterations may already have
                    ' shifted.
                    If onMissingHolidays IsNot Nothing Then onMissingHolidays(yearText)
                    Return baseDate
                Else
                    dateType = holidayRepo.GetDateType(baseDate)
                    ' A blank date type marks a working day, which ends the shift.
                    If String.IsNullOrWhiteSpace(dateType) Then Return baseDate
                    Select Case dateType
                        Case "SA"
                            backward = _backwardSaturday
                            forward = _forwardSaturday
                        Case "SO"
                            backward = _backwardSunday
                            forward = _forwardSunday
                        Case Else
                            If timeshiftAllowed Then
                                backward = _backwardHoliday
                                forward = _forwardHoliday
                            Else
                                Return baseDate
                            End If
                    End Select
                End If

                ' Backward wins when both flags are set, and the first move fixes the direction.
                ' Example: on a Saturday with only the forward Saturday flag set, the date moves
                ' to Sunday with direction v. If Sunday allows only backward, neither branch
                ' matches and Sunday is returned.
                If backward AndAlso (String.IsNullOrEmpty(direction) OrElse
                                     String.Equals(direction, "r")) Then
                    baseDate = baseDate.AddDays(-1)
                    direction = "r"
                ElseIf forward AndAlso (String.IsNullOrEmpty(direction) OrElse
                                        String.Equals(direction, "v")) Then
                    baseDate = baseDate.AddDays(1)
                    direction = "v"
                Else
                    Return baseDate
                End If
            Loop
        End Function
    End Class

End Namespace
