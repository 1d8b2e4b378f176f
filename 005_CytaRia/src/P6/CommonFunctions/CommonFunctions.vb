' Supplies shared helpers and a module of date routines. TranslateDate evaluates short
' relative-date expressions and CalculateDate adds an interval and then snaps the result by a
' rounding code. Both reach firm calendars and due-date types through
' CytaRia.Common.CommonFunctions.DataProvider, and each lookup returns the date unchanged when the
' provider or the looked-up object is missing. GetInsertDate renders a date by a one-letter key
' through a per-call InsertDate object. Convert2Date and Convert2DateString read and write dates,
' defaulting to yyyyMMdd and Date.MinValue.
Imports CytaRia.G6.CPME
Imports CytaRia.P6.Constants
Imports CytaRia.P6.K045
Imports CytaRia.P6.K505

Namespace P6.CommonFunctions
    Public Module CommonFunctions
        ''' <summary>
        ''' ijChecked gives True and ijUnChecked gives False; ijUndefined or any other enum value
        ''' gives Nothing.
        ''' </summary>
        <System.Runtime.CompilerServices.Extension>
        Friend Function ConvertToBool(iValue As MELRIDOR20Lib_enumValue1) As Boolean?
            Select Case iValue
                Case MELRIDOR20Lib_enumValue1.ijChecked
                    Return True
                Case MELRIDOR20Lib_enumValue1.ijUnChecked
                    Return False
                Case MELRIDOR20Lib_enumValue1.ijUndefined
                    Return Nothing
            End Select
            Return Nothing
        End Function
        ''' <summary>
        ''' Only builds the exception, so the caller must throw it; the resource message receives
        ''' the variable name as argument 0 and the type name as argument 1.
        ''' </summary>
        Public Function GetNullReferenceException(iVariableName As String, iType As Type) As NullReferenceException
            Return New NullReferenceException(String.Format(My.Resources.Common.MessageNullReferenceException, iVariableName, iType.ToString))
        End Function

        ''' <summary>
        ''' Get the format specified in the given format string. Default is 'a'. Return in lowercase.
        ''' </summary>
        ''' <param name="format"></param>
        ''' <returns></returns>
        Public Function GetFormat(format As String) As Char
            If String.IsNullOrEmpty(format) Then
                Return "a"c
            End If
            ' Reads the second character when the string starts with "F" and has more characters,
            ' otherwise the first: "Fb" gives 'b', "k" gives 'k', and "F" alone gives 'F'.
            Dim result As Char = format(If(format.StartsWith("F") AndAlso format.Length > 1, 1, 0))
            ' Anything outside lowercase a–z, including uppercase letters and digits, falls back
            ' to 'a', so both "F" and "FB" return 'a'.
            If result < "a"c OrElse result > "z"c Then
                Return "a"c
            End If
            Return result
        End Function
    End Module
End Namespace

Namespace P6.DateFunctions
    ''' <summary>
    ''' Functions to help find and convert Dates
    ''' </summary>
    Public Module DateFunctions
        ''' <summary>
        ''' The first letter of each segment is an anchor (W Monday of the week, M/Q/Y first day of
        ''' month/quarter/year, N nearest working day, O and P keep the date). Later letters
        ''' D/W/M/Q/Y/N are offsets using the preceding count and sign, and ':' starts a new
        ''' segment. Example from the 15th of a month: "M-1D" gives the last day of the previous
        ''' month.
        ''' </summary>
        Public Function TranslateDate(firm As String, expression As String, Optional baseDate As Date = Nothing) As Date
            ' An empty expression returns baseDate as passed, which is Date.MinValue when the
            ' caller omitted it, because today is substituted only further down.
            If String.IsNullOrEmpty(expression) Then Return baseDate
            If expression.IndexOf("¬"c) >= 0 Then Return New Date(1899, 12, 30)
            ' Trailing separators are stripped so a literal date written with a final dot or slash
            ' still reaches IsDate.
            expression = expression.TrimEnd(","c, "."c, "/"c, ":"c)
            ' A literal date, as IsDate recognizes it under the current culture, is returned
            ' directly and ignores baseDate.
            If IsDate(expression) Then Return CType(expression, Date)
            If baseDate = Nothing Then baseDate = Date.Today
            Dim add As Boolean = True
            Dim number As Integer = 0
            Dim first As Boolean = True
            ' Subtracted from each digit's code to get its value while a multi-digit count is
            ' accumulated.
            Dim zero As Integer = AscW("0"c)

            For Each ch As Char In expression.ToCharArray
                Select Case Char.ToUpper(ch)
                    ' '-' flips the sign of the next offset without clearing the count, and it
                    ' ends the anchor position, so "-3D" means three days back.
                    Case "-"c
                        add = Not add
                    ' ':' starts a new segment: its next letter is read as an anchor again, and
                    ' any pending sign and count are dropped.
                    Case ":"c
                        first = True
                        add = True
                        number = 0
                        Continue For
                    Case Else
                        ' Digits skip the reset of first, so a number before the first letter
                        ' leaves that letter in anchor position: "5D" returns the base unchanged,
                        ' while "P5D" adds five days.
                        If Char.IsDigit(ch) Then
                            number = number * 10 + AscW(ch) - zero
                            Continue For
                        End If
                        ' init parameter
                        If first Then
                            Select Case Char.ToUpper(ch)
                                Case "W"c
                                    baseDate = FirstDayOfWeek(baseDate)
                                Case "M"c
                                    baseDate = FirstDayOfMonth(baseDate)
                                Case "Q"c
                                    baseDate = FirstDayOfQuarter(baseDate)
                                Case "Y"c
                                    baseDate = FirstDayOfYear(baseDate)
                                Case "N"c
                                    ' With an empty firm GetNearestWorkingDay returns Nothing, so
                                    ' the rest of the expression then works from Date.MinValue.
                                    baseDate = GetNearestWorkingDay(firm, baseDate)
                                Case "O"c
                                Case "P"c
                            End Select
                        Else
                            ' An N offset applies its count only when non-zero, with no minimum of
                            ' one, and then moves to the nearest working day: "P2N" adds two days
                            ' and then adjusts, "PN" only adjusts.
                            If Char.ToUpper(ch) = "N"c Then
                                If number <> 0 Then
                                    baseDate = baseDate.AddDays(If(add, 1, -1) * number)
                                End If
                                baseDate = GetNearestWorkingDay(firm, baseDate)
                            Else
                                Select Case Char.ToUpper(ch)
                                    Case "D"c
                                        ' A missing count means one, so "P-M" goes back one month;
                                        ' AddMonths clamps the day, so the 31st of January plus
                                        ' one month gives the last day of February.
                                        baseDate = baseDate.AddDays(If(add, 1, -1) * Math.Max(1, number))
                                    Case "W"c
                                        baseDate = baseDate.AddDays(If(add, 7, -7) * Math.Max(1, number))
                                    Case "M"c
                                        baseDate = baseDate.AddMonths(If(add, 1, -1) * Math.Max(1, number))
                                    Case "Q"c
                                        baseDate = baseDate.AddMonths(If(add, 3, -3) * Math.Max(1, number))
                                    Case "Y"c
                                        baseDate = baseDate.AddYears(If(add, 1, -1) * Math.Max(1, number))
                                    ' Unknown characters such as '+' or a space are skipped
                                    ' without a reset, so the count and sign carry over to the
                                    ' next letter: "P+2D" equals "P2D".
                                    Case Else
                                        Continue For
                                End Select
                            End If
                        End If
                        ' Each applied anchor or offset consumes the count and restores the
                        ' positive sign.
                        number = 0I
                        add = True
                End Select
                ' Not reached after digits, ':' or skipped characters, because they all use
                ' Continue For.
                first = False
            Next
            ' A trailing bare number counts as days: "3" adds three days and "-3" subtracts three.
            Return If(number > 0, baseDate.AddDays(If(add, 1, -1) * number), baseDate)
        End Function


        ''' <summary>
        ''' Adds inpZeitDiff units of inpInterval, then moves one day by the first character of
        ''' inpRundOpt, then snaps by its last character, and finally applies the due-date shift
        ''' when iFTyp is set. A one-character option serves both positions, so "2" only snaps to
        ''' month end, while "B2" first steps back a day.
        ''' </summary>
        Public Function CalculateDate(inpAusgDat As Date, inpInterval As String, inpZeitDiff As Integer, inpRundOpt As String, inpFirm As String, Optional iFTyp As String = "", Optional iFLand As String = "") As Date

            Dim iErgebnisDat As Date
            Dim wTmp As String
            Dim wMonat As Integer

            ' A missing start date yields Nothing (Date.MinValue) without any calculation.
            If inpAusgDat = Nothing Then Return Nothing

            ' Maps the one-letter interval to DateAdd interval codes; any other value, including
            ' empty, is treated as years.
            Select Case inpInterval
                Case "D"
                    inpInterval = "d"
                Case "W"
                    inpInterval = "ww"
                Case "M"
                    inpInterval = "M"
                Case "Q"
                    inpInterval = "q"
                Case Else 'Y
                    inpInterval = "yyyy"
            End Select
            ' Month-based intervals clamp to the month's last day, e.g. the 31st of January plus
            ' one month gives the 28th or 29th of February.
            iErgebnisDat = DateAdd(inpInterval, inpZeitDiff, inpAusgDat)

            ' Only A (one day later) and B (one day earlier) change the date; the character is
            ' upper-cased first, so "a" and "b" work too.
            wTmp = UCase(Left(inpRundOpt, 1))
            Select Case wTmp
                Case "A"
                    iErgebnisDat = iErgebnisDat.AddDays(1)
                Case "B"
                    iErgebnisDat = iErgebnisDat.AddDays(-1)
                Case Else '"C"
                    ' do nothing
            End Select

            ' The snapping code is compared case-sensitively, so only upper-case L and V reach the
            ' working-day branches.
            wTmp = Right(inpRundOpt, 1)
            Select Case wTmp
                Case "1"
                    ' first day of month
                    iErgebnisDat = DateSerial(iErgebnisDat.ToString("yyyy"), iErgebnisDat.ToString("MM"), 1)
                Case "2"
                    ' last day of actual month
                    iErgebnisDat = DateSerial(iErgebnisDat.ToString("yyyy"), iErgebnisDat.ToString("MM"), 1)
                    ' first day of next month
                    iErgebnisDat = iErgebnisDat.AddMonths(1)
                    ' last day of actual month
                    iErgebnisDat = iErgebnisDat.AddDays(-1)

                Case "3"
                    ' first day of year
                    iErgebnisDat = DateSerial(iErgebnisDat.ToString("yyyy"), 1, 1)
                Case "4"
                    ' last day of actual year
                    iErgebnisDat = DateSerial(iErgebnisDat.ToString("yyyy"), 1, 1)
                    ' first day of next year
                    iErgebnisDat = iErgebnisDat.AddYears(1)
                    ' last day of actual year
                    iErgebnisDat = iErgebnisDat.AddDays(-1)

                Case "5"
                    ' fifteenth of month
                    iErgebnisDat = DateSerial(iErgebnisDat.ToString("yyyy"), iErgebnisDat.ToString("MM"), 15)
                Case "6"
                    ' 31. jan in actual year
                    iErgebnisDat = DateSerial(iErgebnisDat.ToString("yyyy"), 1, 31)

                Case "7"
                    ' 31. mrz in actual year
                    iErgebnisDat = DateSerial(iErgebnisDat.ToString("yyyy"), 3, 31)

                ' Code 8 moves to the quarter's first day and 9 to its last, e.g. any date in May
                ' becomes 1 April or 30 June of the same year.
                Case "8", "9"
                    ' first or last day of quarter
                    wMonat = iErgebnisDat.ToString("MM")
                    Select Case wMonat
                        Case 1 To 3
                            iErgebnisDat = DateSerial(iErgebnisDat.ToString("yyyy"), If(wTmp = "8", 1, 3), If(wTmp = "8", 1, 31))
                        Case 4 To 6
                            iErgebnisDat = DateSerial(iErgebnisDat.ToString("yyyy"), If(wTmp = "8", 4, 6), If(wTmp = "8", 1, 30))
                        Case 7 To 9
                            iErgebnisDat = DateSerial(iErgebnisDat.ToString("yyyy"), If(wTmp = "8", 7, 9), If(wTmp = "8", 1, 30))
                        Case 10 To 12
                            iErgebnisDat = DateSerial(iErgebnisDat.ToString("yyyy"), If(wTmp = "8", 10, 12), If(wTmp = "8", 1, 31))
                    End Select
                ' L and V pass 0 and 1 as skipWorkingDays to the firm calendar for the result's
                ' year; without a calendar the date stays as it is.
                Case "L"
                    ' letzter Arbeitstag Vormonat
                    iErgebnisDat = GetLastWorkingDayOfMonth(inpFirm, iErgebnisDat, 0)

                Case "V"
                    ' letzter Arbeitstag aktueller monat
                    iErgebnisDat = GetLastWorkingDayOfMonth(inpFirm, iErgebnisDat, 1)

            End Select

            ' The shift runs last, on the already snapped date, with an empty direction and the
            ' given country key.
            If Not String.IsNullOrEmpty(iFTyp) Then
                iErgebnisDat = Timeshift(inpFirm, iErgebnisDat, iFTyp, String.Empty, False, iFLand)
            End If

            Return iErgebnisDat

        End Function

        ''' <summary>
        ''' Fetches the firm's calendar for the year of value and lets it decide, passing
        ''' skipWorkingDays through; the date comes back unchanged when the provider or calendar is
        ''' absent.
        ''' </summary>
        Public Function GetLastWorkingDayOfMonth(firm As String, value As Date, Optional skipWorkingDays As Integer = 0) As Date
            Dim calendar As CalenderInfo = CytaRia.Common.CommonFunctions.DataProvider?.GetCalendarInfo(firm, CStr(value.Year))
            If calendar Is Nothing Then Return value
            Return calendar.GetLastWorkingDayOfMonth(value, skipWorkingDays)
        End Function

        ''' <summary>
        ''' Weekday with Sunday first numbers Sunday 1 to Saturday 7; subtracting it and adding two
        ''' lands on a Monday. Wednesday (4) moves back two days, while Sunday (1) moves forward to
        ''' the following Monday.
        ''' </summary>
        Private Function FirstDayOfWeek(iDate As Date) As Date
            Return iDate.AddDays(-Weekday(iDate, Microsoft.VisualBasic.FirstDayOfWeek.Sunday)).AddDays(2)
        End Function
        Private Function FirstDayOfMonth(iDate As Date) As Date
            Return DateSerial(iDate.Year, iDate.Month, 1)
        End Function
        Private Function FirstDayOfYear(iDate As Date) As Date
            Return DateSerial(iDate.Year, 1, 1)
        End Function
        ''' <summary>
        ''' (month − 1) / 3 floored gives the quarter index 0–3; May gives 4/3, floored to 1, so
        ''' month 4 and the result is 1 April.
        ''' </summary>
        Private Function FirstDayOfQuarter(ByRef iDate As Date) As Date
            Dim temp As Double = (iDate.Month - 1) / 3
            Return DateSerial(iDate.Year, CInt(Math.Floor(temp) * 3 + 1), 1)
        End Function

        ''' <summary>
        ''' Captures one date with its rendering options. Each format letter maps to a method that
        ''' composes the text from the helper properties below, which read the same captured fields.
        ''' </summary>
        Private Class InsertDate

            Private _value As Date
            Private _format As String
            Private _language As String
            Private _usEnglish As Boolean
            Private _suppressZero As Boolean
            Private _vbFormat As String

            Sub New(value As Date, format As String, language As String, usEnglish As Boolean, suppressZero As Boolean, vbFormat As String)
                _value = value
                _format = format
                _language = language
                _usEnglish = usEnglish
                _suppressZero = suppressZero
                _vbFormat = vbFormat
            End Sub

            ''' <summary>
            ''' Built per instance, so each delegate is bound to this object's fields; lookup is
            ''' case-sensitive and covers only these lowercase keys.
            ''' </summary>
            Public _formatFunctions As Dictionary(Of String, Func(Of String)) = New Dictionary(Of String, Func(Of String)) From {
                                    {"a", AddressOf GetFormatA},
                                    {"b", AddressOf GetFormatB},
                                    {"c", AddressOf GetFormatC},
                                    {"d", AddressOf GetFormatD},
                                    {"e", AddressOf GetFormatE},
                                    {"f", AddressOf GetFormatF},
                                    {"g", AddressOf GetFormatG},
                                    {"j", AddressOf GetFormatJ},
                                    {"k", AddressOf GetFormatK},
                                    {"m", AddressOf GetFormatM},
                                    {"n", AddressOf GetFormatN},
                                    {"s", AddressOf GetFormatS},
                                    {"v", AddressOf GetFormatV},
                                    {"w", AddressOf GetFormatW},
                                    {"x", AddressOf GetFormatX}
                                }

            Private Function GetFormatA() As String
                ' e.g. 12.12.2018
                Return If(SuppressZero, _value.ToString("d.M.yyyy"), _value.ToString("d"))
            End Function

            ''' <summary>
            ''' US English puts the month first and the comma after the day; other languages put the
            ''' day first, followed by Separator and the translated month name.
            ''' </summary>
            Private Function GetFormatB() As String
                ' e.g. June 30, 2019
                Return If(UsEnglish, MonthNameLong & " " & Day & Separator & " " & Year, Day & Separator & " " & MonthNameLong & " " & Year)
            End Function
            Private Function GetFormatC() As String
                ' e.g. Oct 2, 2020
                Return If(UsEnglish, MonthNameShort & " " & Day & Separator & " " & Year, Day & Separator & " " & MonthNameShort & " " & Year)
            End Function
            Private Function GetFormatD() As String
                ' e.g. August 28
                Return If(UsEnglish, MonthNameLong & " " & Day, Day & Separator & " " & MonthNameLong)
            End Function
            Private Function GetFormatE() As String
                ' e. g. June, 2017
                Return MonthNameLong & " " & Year
            End Function

            Private Function GetFormatF() As String
                ' e.g. 05.2015
                Return _value.ToString("MM.yyyy")
            End Function
            Private Function GetFormatG() As String
                ' e.g. JANUARY 25, 2019
                Return If(UsEnglish, MonthNameLong.ToUpperInvariant & " " & Day & Separator & " " & Year, Day & Separator & " " & MonthNameLong.ToUpperInvariant & " " & Year)
            End Function
            Private Function GetFormatJ() As String
                ' e.g. 2019
                Return _value.ToString("yyyy")
            End Function
            ''' <summary>
            ''' Day of month only: unpadded when SuppressZero is True, otherwise two digits.
            ''' </summary>
            Private Function GetFormatK() As String
                ' e.g. 9
                Return If(SuppressZero, _value.ToString("%d"), _value.ToString("dd"))
            End Function
            Private Function GetFormatM() As String
                ' e.g. February
                Return MonthNameLong
            End Function
            ''' <summary>
            ''' Always two digits, since Month ignores SuppressZero.
            ''' </summary>
            Private Function GetFormatN() As String
                ' e.g. 08
                Return Month
            End Function
            Private Function GetFormatS() As String
                ' e.g. 29/4/2016
                Dim result As String
                ' Order follows the raw _usEnglish flag rather than UsEnglish, so month-first
                ' output does not require language "E".
                If _usEnglish Then
                    result = If(SuppressZero, _value.ToString("M/d/yyyy"), _value.ToString("MM/dd/yyyy"))
                Else
                    result = If(SuppressZero, _value.ToString("d/M/yyyy"), _value.ToString("dd/MM/yyyy"))
                End If
                ' A '/' in a custom format stands for the culture's date separator, so a culture
                ' using '.' produces dotted text; the replacement restores slashes.
                Return If(result.Contains("."), result.Replace("."c, "/"c), result)
            End Function
            Private Function GetFormatV() As String
                ' e.g. 2019.6.1
                Return If(SuppressZero, _value.ToString("yyyy.M.d"), _value.ToString("yyyy.MM.dd"))
            End Function
            Private Function GetFormatW() As String
                ' e.g. 2017-7-4
                Return If(SuppressZero, _value.ToString("yyyy-M-d"), _value.ToString("yyyy-MM-dd"))
            End Function
            ''' <summary>
            ''' Without a VB pattern the culture's short date is used; otherwise Format applies
            ''' _vbFormat.
            ''' </summary>
            Private Function GetFormatX() As String
                ' Standard date format e.g. 25.12.21
                Return If(String.IsNullOrEmpty(_vbFormat), FormatDateTime(_value, DateFormat.ShortDate), Format(_value, _vbFormat))
            End Function

            ''' <summary>
            ''' True means unpadded day and month. Format s gives True and formats b, c and d give
            ''' False regardless of the flag; for other formats it is the inverse of the
            ''' suppressZero argument, e.g. format "a" with suppressZero False gives "9.3.2021".
            ''' </summary>
            Private ReadOnly Property SuppressZero As Boolean
                Get
                    Return (Not _suppressZero AndAlso _format <> "b" AndAlso _format <> "c" AndAlso _format <> "d") OrElse _format = "s"
                End Get
            End Property

            ''' <summary>
            ''' US English conventions need both language "E" and the flag.
            ''' </summary>
            Private ReadOnly Property UsEnglish As Boolean
                Get
                    Return _language = "E" AndAlso _usEnglish
                End Get
            End Property

            Private ReadOnly Property Day As String
                Get
                    Return If(SuppressZero, _value.ToString("%d"), _value.ToString("dd"))
                End Get
            End Property

            ''' <summary>
            ''' The name is looked up by month number 1–12 and language; the Boolean argument
            ''' selects the short form.
            ''' </summary>
            Private ReadOnly Property MonthNameLong As String
                Get
                    Return GlobalTranslation.GetMonthName(CInt(Month), _language, False)
                End Get
            End Property

            Private ReadOnly Property MonthNameShort As String
                Get
                    Return GlobalTranslation.GetMonthName(CInt(Month), _language, True)
                End Get
            End Property

            Private ReadOnly Property Month As String
                Get
                    Return _value.ToString("MM")
                End Get
            End Property

            Private ReadOnly Property Year As String
                Get
                    Return _value.ToString("yyyy")
                End Get
            End Property

            ''' <summary>
            ''' US English uses a comma after the day, French and Italian use nothing, and all other
            ''' languages use a period, as in "30. " before the month name.
            ''' </summary>
            Private ReadOnly Property Separator As String
                Get
                    Return If(UsEnglish, ",", If(_language = "F" OrElse _language = "I", String.Empty, "."))
                End Get
            End Property
        End Class


        ''' <summary>
        ''' Date.MinValue gives Nothing, and so does an unlisted or upper-case key. The format must
        ''' not be Nothing, because Dictionary.ContainsKey rejects a null key.
        ''' </summary>
        Public Function GetInsertDate(value As Date, format As String, language As String, usEnglish As Boolean, Optional suppressZero As Boolean = False, Optional vbFormat As String = "") As String
            If value = Nothing Then Return Nothing
            Dim insert As New InsertDate(value, format, language, usEnglish, suppressZero, vbFormat)
            Return If(
                insert._formatFunctions.ContainsKey(format),
                insert._formatFunctions(format).Invoke(),
                Nothing)
        End Function
        ''' <summary>
        ''' Gets the nearest working day :
        ''' For a given date: If the date is not valid, the next working day is computed, else the given date gets returned.
        ''' </summary>
        ''' <param name="firm">The firm.</param>
        ''' <param name="value">The Date.</param>
        ''' <returns>
        ''' The given date, if it's a valid work date; the next working day, else.
        ''' </returns>
        Public Function GetNearestWorkingDay(firm As String, value As Date) As Date
            ' Returns Nothing (Date.MinValue) when the date or the firm is missing. Without a
            ' provider or a calendar for the firm and the date's year, the date comes back
            ' unchanged.
            If value = Nothing OrElse String.IsNullOrEmpty(firm) Then
                Return Nothing
            End If
            Dim calendar As CalenderInfo = CytaRia.Common.CommonFunctions.DataProvider?.GetCalendarInfo(firm, CStr(value.Year))
            If calendar Is Nothing Then Return value
            Return calendar.GetNearestWorkingDay(value)
        End Function

        ''' <summary>
        ''' Looks up the due-date type by firm and key and returns value unchanged when it is
        ''' missing. Otherwise the type shifts the date, receiving direction by reference together
        ''' with landPKey.
        ''' </summary>
        Public Function Timeshift(firm As String, value As Date, dueDatePkey As String, Optional ByRef direction As String = Nothing, Optional suppressError As Boolean = False, Optional landPKey As String = Nothing) As Date
            Dim dueDateType As DueDateType = CytaRia.Common.CommonFunctions.DataProvider?.GetDueDateType(firm, dueDatePkey)
            If dueDateType Is Nothing Then Return value
            Return dueDateType.Timeshift(value, direction, landPKey, Nothing)
        End Function

        ''' <summary>
        ''' Converts an object to Date, if an error occures the result is Date.MinValue.
        ''' </summary>
        ''' <param name="iObj">The object to convert.</param>
        ''' <returns></returns>
        Public Function Convert2Date(iObj As Object) As Date
            ' The default compact pattern means "20210309" parses while "2021-03-09" yields
            ' Date.MinValue.
            Return Convert2Date(iObj, "yyyyMMdd", Date.MinValue)
        End Function

        ''' <summary>
        ''' Converts an object to a date by parsing using a specific format, if an error occures the result is Date.MinValue.
        ''' </summary>
        ''' <param name="iObj">The object to convert.</param>
        ''' <param name="iFormat">The format used to parse the object.</param>
        ''' <returns></returns>
        Public Function Convert2Date(iObj As Object, iFormat As String) As Date
            Return Convert2Date(iObj, iFormat, Date.MinValue)
        End Function

        ''' <summary>
        ''' Converts an object to a date by parsing using a specific format. In case of an error the given default result is returned.
        ''' </summary>
        ''' <param name="iObj">The object to convert.</param>
        ''' <param name="iFormat">The format used to parse the object.</param>
        ''' <param name="iDefaultResult">The default result.</param>
        ''' <returns></returns>
        Public Function Convert2Date(iObj As Object, iFormat As String, iDefaultResult As Date) As Date
            Dim result As Date = iDefaultResult
            If iObj IsNot Nothing Then
                ' Only exact String and Date instances are handled; any other type, such as an
                ' Integer or DBNull, returns the default.
                If iObj.GetType Is GetType(String) Then
                    ' TryParseExact sets result to Date.MinValue on failure, so the caller's
                    ' default is restored afterwards.
                    If Not Date.TryParseExact(CStr(iObj), iFormat, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, result) Then result = iDefaultResult
                ElseIf iObj.GetType Is GetType(Date) Then
                    result = CType(iObj, Date)
                End If
            End If
            Return result
        End Function

        ''' <summary>
        ''' Consumes a date as parameter and returns its string value.
        ''' </summary>
        ''' <param name="iObj">The object.</param>
        ''' <param name="iFormat">Optional format string</param>
        ''' <returns>A string represents a date.</returns>
        Public Function Convert2DateString(iObj As Date, Optional iFormat As String = "yyyyMMdd") As String
            Dim result As String = Nothing
            ' Date.MinValue counts as no date and gives Nothing; otherwise VB Format writes the
            ' pattern, so default output such as "20210309" parses back with Convert2Date.
            If iObj <> Nothing Then
                result = Format(iObj, iFormat)
            End If
            Return result
        End Function
    End Module
End Namespace
