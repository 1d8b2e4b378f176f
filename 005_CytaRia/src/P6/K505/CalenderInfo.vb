' Holds one firm's calendar for one year as an array of day-type strings, in which an empty entry
' is a working day, and answers date-type and working-day queries from it. Each month takes 31
' slots whatever its length, so a lookup is a fixed month offset plus the day. When a query
' concerns another year, the methods fetch that year's calendar from the shared data provider and
' delegate to it.
Namespace P6.K505

    Public Class CalenderInfo
        ''' <summary>
        ''' Index 1 to 12 holds (month − 1) × 31, e.g. 62 for March; index 0 stays 0 and is not
        ''' used.
        ''' </summary>
        Private Shared _monthOffsets As Integer()
        Private _rawCalenderInfos As String()
        Private _year As Integer
        Public ReadOnly Firm As String
        Public ReadOnly Length As Integer
        Public ReadOnly Year As String

        Shared Sub New()
            Dim month As Integer = 0
            ReDim _monthOffsets(12)
            For i As Integer = 1 To 12
                _monthOffsets(i) = month
                month += 31
            Next
        End Sub
        Sub New(firm As String, year As String, rawCalenderInfos As String())
            Me.Firm = firm
            Me.Year = year
            ' A year that does not parse leaves _year at 0, which makes every method treat any
            ' date as belonging to this calendar.
            Integer.TryParse(year, _year)
            _rawCalenderInfos = rawCalenderInfos
            Length = If(rawCalenderInfos Is Nothing, 0, rawCalenderInfos.Length)
        End Sub


        ''' <summary>
        ''' Ermöglicht die Verwendung indirekt zwischen einer rawCalenderInfo &lt;-&gt; CalenderInfo Kompatibilität herstellt
        ''' </summary>
        Public Shared Widening Operator CType(value As CalenderInfo) As String()
            ' Returns the stored array itself, or Nothing for a Nothing instance.
            Return If(value Is Nothing, Nothing, value._rawCalenderInfos)
        End Operator

        Public Function GetDateType(value As Date) As String
            If _year = 0 OrElse _year = value.Year Then
                ' Example: 5 March gives 4 + 62 = 66. Dates beyond the array's end yield Nothing,
                ' which the working-day search below treats as a working day.
                Dim index As Integer = value.Day - 1 + _monthOffsets(value.Month)
                Return If(index < Length, _rawCalenderInfos(index), Nothing)
            Else
                Dim provider As Contracts.IDataProvider = Common.CommonFunctions.DataProvider
                Dim info As CalenderInfo = If(provider Is Nothing, Nothing, provider.GetCalendarInfo(Firm, value.Year))
                Return If(info Is Nothing, Nothing, info.GetDateType(value))
            End If
        End Function

        ''' <summary>
        ''' Scans the month from its last day backward and skips skipWorkingDays working days before
        ''' returning one. It returns the default Date when too few working days exist, and the
        ''' input date unchanged when the array does not reach the month's last day.
        ''' </summary>
        Public Function GetLastWorkingDayOfMonth(value As Date, Optional skipWorkingDays As Integer = 0) As Date
            Dim year As Integer = value.Year
            If _year = 0 OrElse _year = year Then
                Dim month As Integer = value.Month
                Dim daysInMonth As Integer = Date.DaysInMonth(year, month)
                Dim monthOffsets As Integer = _monthOffsets(month)
                Dim lastDayIndex As Integer = monthOffsets + daysInMonth - 1
                If lastDayIndex < Length Then
                    For i As Integer = lastDayIndex To monthOffsets Step -1
                        If String.IsNullOrEmpty(_rawCalenderInfos(i)) Then
                            If 0 < skipWorkingDays Then
                                skipWorkingDays -= 1
                            Else
                                Return DateSerial(year, month, i - monthOffsets + 1)
                            End If
                        End If
                    Next
                    Return Nothing
                Else
                    Return value
                End If
            Else
                Dim provider As Contracts.IDataProvider = Common.CommonFunctions.DataProvider
                Dim info As CalenderInfo = If(provider Is Nothing, Nothing, provider.GetCalendarInfo(Firm, value.Year))
                Return If(info Is Nothing, Nothing, info.GetLastWorkingDayOfMonth(value, skipWorkingDays))
            End If
        End Function
        ''' <summary>
        ''' Moves forward only, returning value itself if it is already a working day; the default
        ''' Date is returned as it is.
        ''' </summary>
        Public Function GetNearestWorkingDay(value As Date) As Date
            Dim year As Integer = value.Year
            If value = Nothing Then
                Return value
            ElseIf _year = 0 OrElse _year = year Then
                Return GetNearestWorkingDayCore(year, value)
            Else
                Dim provider As Contracts.IDataProvider = Common.CommonFunctions.DataProvider
                Dim info As CalenderInfo = If(provider Is Nothing, Nothing, provider.GetCalendarInfo(Firm, year))
                Return If(info Is Nothing, value, info.GetNearestWorkingDayCore(year, value))
            End If
        End Function
        Private Function GetNearestWorkingDayCore(year As Integer, value As Date) As Date
            ' Steps forward through this year; past 31 December it continues in the next year's
            ' calendar, and it returns 1 January unchanged when that calendar cannot be loaded.
            Do While value.Year = year
                If String.IsNullOrEmpty(GetDateType(value)) Then Return value
                value = value.AddDays(1)
            Loop
            Dim provider As Contracts.IDataProvider = Common.CommonFunctions.DataProvider
            Dim info As CalenderInfo = If(provider Is Nothing, Nothing, provider.GetCalendarInfo(Firm, value.Year))
            Return If(info Is Nothing, value, info.GetNearestWorkingDayCore(value.Year, value))
        End Function

    End Class
End Namespace
