Imports CytaRia.P6.K505
Imports Xunit

Public Class DateTests

    <Fact>
    Public Sub TranslateDate_MonthStartPlusOneMonthMinusOneDay_GivesLastDayOfMonth()
        Dim result = CytaRia.P6.DateFunctions.DateFunctions.TranslateDate("F1", "M+1m-1d", New Date(2021, 3, 15))
        Assert.Equal(New Date(2021, 3, 31), result)
    End Sub

    <Fact>
    Public Sub TranslateDate_SegmentsAndBareDigits()
        Dim base As New Date(2021, 3, 17) ' a Wednesday
        ' W snaps to Monday, then "+2w" adds two weeks; a second segment "+3" adds three days.
        Assert.Equal(New Date(2021, 4, 1), CytaRia.P6.DateFunctions.DateFunctions.TranslateDate("F1", "W+2w:+3", base))
        ' A count before the first letter is dropped.
        Assert.Equal(base, CytaRia.P6.DateFunctions.DateFunctions.TranslateDate("F1", "3d", base))
        ' The marker character gives the fixed date.
        Assert.Equal(New Date(1899, 12, 30), CytaRia.P6.DateFunctions.DateFunctions.TranslateDate("F1", "¬", base))
    End Sub

    <Fact>
    Public Sub GetInsertDate_DayKeyGivesTheDayNumber()
        Assert.Equal("9", CytaRia.P6.DateFunctions.DateFunctions.GetInsertDate(New Date(2021, 3, 9), "k", "D", False))
    End Sub

    ''' <summary>A calendar of 2021 with 31 slots a month: weekends and the given days are marked.</summary>
    Private Shared Function Calendar2021(ParamArray holidays As Date()) As CalenderInfo
        Dim raw(12 * 31 - 1) As String
        For m As Integer = 1 To 12
            For d0 As Integer = 1 To Date.DaysInMonth(2021, m)
                Dim d As New Date(2021, m, d0)
                If d.DayOfWeek = DayOfWeek.Saturday OrElse d.DayOfWeek = DayOfWeek.Sunday Then raw((m - 1) * 31 + d0 - 1) = "W"
            Next
        Next
        For Each h In holidays
            raw((h.Month - 1) * 31 + h.Day - 1) = "F"
        Next
        Return New CalenderInfo("F1", "2021", raw)
    End Function

    <Fact>
    Public Sub GetNearestWorkingDay_SkipsHolidayAndWeekend()
        ' Friday 2 April 2021 is a holiday, so Thursday's next day lands on Monday 5 April.
        Dim calendar = Calendar2021(New Date(2021, 4, 2))
        Assert.Equal(New Date(2021, 4, 5), calendar.GetNearestWorkingDay(New Date(2021, 4, 2)))
        Assert.Equal(New Date(2021, 4, 1), calendar.GetNearestWorkingDay(New Date(2021, 4, 1)))
    End Sub

    <Fact>
    Public Sub GetLastWorkingDayOfMonth_WalksBackOverWeekendAndSkipsWorkingDays()
        ' 31 July 2021 is a Saturday; Friday 30 is a holiday.
        Dim calendar = Calendar2021(New Date(2021, 7, 30))
        Assert.Equal(New Date(2021, 7, 29), calendar.GetLastWorkingDayOfMonth(New Date(2021, 7, 10)))
        Assert.Equal(New Date(2021, 7, 28), calendar.GetLastWorkingDayOfMonth(New Date(2021, 7, 10), 1))
    End Sub

End Class
