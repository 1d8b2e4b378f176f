' Turns VB6-style Format patterns into .NET formatting, and acts as both an IFormatProvider and an
' ICustomFormatter, so it can be passed to String.Format or called through the shared Format
' helper. The instance Format method runs up to three regex passes over the pattern. Date tokens
' become .NET custom date specifiers, numeric tokens become composite "{0:...}" items, and string
' tokens become character placeholders filled from the value. Each pass rewrites the pattern
' through a MatchEvaluator that sets a shared flag when it finds a value-bearing token. That flag
' decides whether the pass returns its result or falls through to the next one. The two
' constructor settings only affect week and weekday numbers.
Imports System.Globalization
Imports System.Text.RegularExpressions

Public Class VB6Formatter
    Implements IFormatProvider, ICustomFormatter

    ''' <summary>
    ''' Read only by the "w" and "ww" tokens; FirstDayOfWeek.System defers to the current culture's
    ''' first day.
    ''' </summary>
    Private _firstDayOfWeek As FirstDayOfWeek
    ''' <summary>
    ''' Read only by the "ww" token; Jan1, System and any other value besides FirstFourDays and
    ''' FirstFullWeek map to CalendarWeekRule.FirstDay.
    ''' </summary>
    Private _firstWeekOfYear As FirstWeekOfYear
    ''' <summary>
    ''' The first alternative needs a Digits run, optionally preceded by a grouping run, so
    ''' "#,##0.00" matches whole as one token and "0%" keeps its percent sign. A slash makes the
    ''' text around it a SelectOne token when no earlier alternative matches at that position, as in
    ''' "Yes/No".
    ''' </summary>
    Private _regExNumeric As New Regex("((?<PlaceHolder>#+(,#+)*)?(?<Digits>[0#]+(\.[0#]+)?)(?<Percent>\s*\%)?|(?<Sign>[\+\-])|(?<Currency>currency)|(?<FormattedChar>\\[\s\S])|(?<SelectOne>(?<First>[^\/]+)\/(?<Second>[\s\S]+)))", RegexOptions.IgnoreCase)
    ''' <summary>
    ''' Alternatives are tried left to right, so longer tokens must stay ahead of shorter ones:
    ''' "dddddd" before "ddddd" before "d{1,4}", "ww" before "w", "AM/PM" before "/", "short time"
    ''' and "short date" before "s". An "m" run counts as minutes right after "h:" or "hh:" or right
    ''' before ":s"; otherwise it is a month.
    ''' </summary>
    Private _regExDate As New Regex("((?<TimeSeparator>\:)|(?<Hour>h{1,2})|((?<Minute>n{1,2})|(?<=h\s*:\s*)(?<Minute>m{1,2})|(?<Minute>m{1,2})(?=\s*:\s*s))|(?<ShortTime>short time)|(?<LongTime>(long time|t{5}))|(?<AM_PM>AM\/PM)|(?<DateSeparator>\/)|(?<LongDate>(long date|d{6}))|(?<ShortDate>(short date|d{5}))|(?<Second>s{1,2})|(?<Day>d{1,4})|(?<Week>w{2})|(?<DayOfWeek>w)|(?<Month>m{1,4})|(?<Quarter>q)|(?<Year>(yy){1,2})|(?<FormattedChar>\\[\s\S]))", RegexOptions.IgnoreCase)
    ''' <summary>
    ''' Runs of "@" or "&amp;" are single matches, so the length of a run is the number of
    ''' characters it takes from the value.
    ''' </summary>
    Private _regExString As New Regex("((?<At>\@+)|(?<And>\&+)|(?<Lower>\<)|(?<Upper>\>))", RegexOptions.IgnoreCase)

    ''' <summary>
    ''' The defaults give Sunday as the first weekday and the week containing January 1 as week one.
    ''' </summary>
    Public Sub New(Optional firstDayOfWeek As FirstDayOfWeek = FirstDayOfWeek.Sunday, Optional firstWeekOfYear As FirstWeekOfYear = FirstWeekOfYear.Jan1)
        _firstDayOfWeek = firstDayOfWeek
        _firstWeekOfYear = firstWeekOfYear
    End Sub

    ''' <summary>
    ''' The value comes first and the pattern second, unlike the interface method. A new instance is
    ''' built per call, so the regexes are constructed on each call.
    ''' </summary>
    Public Shared Function Format(expression As Object, style As String, Optional firstDayOfWeek As FirstDayOfWeek = FirstDayOfWeek.Sunday, Optional firstWeekOfYear As FirstWeekOfYear = FirstWeekOfYear.Jan1) As String
        Return (New VB6Formatter(firstDayOfWeek, firstWeekOfYear)).Format(style, expression, Nothing)
    End Function

    ''' <summary>
    ''' Dates are tried first, then numbers, then text; the first path where any token (other than
    ''' a lone numeric sign) matched returns.
    ''' </summary>
    Public Function Format(formatExpression As String, arg As Object, formatProvider As IFormatProvider) As String Implements ICustomFormatter.Format
        ' A Nothing or empty format ("{0}" in String.Format passes Nothing) gives the value's own
        ' text under the current culture, as VB6 Format does without a format.
        If String.IsNullOrEmpty(formatExpression) Then
            Return System.Convert.ToString(arg, CultureInfo.CurrentCulture)
        End If
        ' Shared by both evaluators. When the date pass matches no token, it leaves this False, so
        ' a date-like value can still reach the numeric and string passes.
        Dim isFormatted As Boolean = False
        Dim inner As Object = arg
        ' IsDate also accepts strings that parse as dates; those are then converted with CDate.
        If TypeOf inner Is DateTime OrElse TypeOf inner Is DateTimeOffset OrElse IsDate(inner) Then
            Dim dt As DateTime
            ' The first match sets dt from the value before any branch reads it, so week, weekday,
            ' quarter and AM/PM tokens always see a set date. Any match sets isFormatted, even a
            ' separator or an escaped character.
            Dim evaluator As New MatchEvaluator(Function(match As Match) As String
                                                    If isFormatted = False Then
                                                        isFormatted = True
                                                        If TypeOf inner Is DateTime Then
                                                            dt = CDate(inner)
                                                        ElseIf TypeOf inner Is DateTimeOffset Then
                                                            ' The offset's own clock time is used, and the
                                                            ' offset itself is dropped.
                                                            dt = CType(inner, DateTimeOffset).DateTime
                                                        Else
                                                            dt = CDate(inner)
                                                        End If
                                                    End If
                                                    ' The long and short date tokens map to the .NET
                                                    ' standard long and short date specifiers "D" and
                                                    ' "d".
                                                    Dim group As Group = match.Groups("LongDate")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        Return "D"
                                                    End If
                                                    group = match.Groups("ShortDate")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        Return "d"
                                                    End If
                                                    For Each groupName As String In {"Day", "Year", "Second", "Hour"}
                                                        group = match.Groups(groupName)
                                                        If group IsNot Nothing AndAlso group.Success Then
                                                            ' Single-letter custom specifiers need a "%" prefix,
                                                            ' or .NET reads "d", "s" or "h" alone as a standard
                                                            ' format; "d" becomes "%d" and yields the day
                                                            ' number, not the short date. The tokens are matched
                                                            ' ignoring case but .NET is case-sensitive, so they are
                                                            ' lower-cased ("YYYY" becomes "yyyy"); an hour is
                                                            ' upper-cased to the 24-hour "H" unless the pattern
                                                            ' has an AM/PM marker, so "hh:mm" prints 15:30.
                                                            Return If(match.Value.Length = 1, "%", "") & If(groupName = "Hour" AndAlso formatExpression.IndexOf("AM/PM", StringComparison.OrdinalIgnoreCase) < 0, match.Value.ToUpperInvariant, match.Value.ToLowerInvariant)
                                                        End If
                                                    Next
                                                    ' Months are upper-cased because .NET reads "m" as
                                                    ' minutes and "M" as months; "mmmm" becomes "MMMM",
                                                    ' the full month name.
                                                    group = match.Groups("Month")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        Return If(match.Value.Length = 1, "%", "") & match.Value.ToUpperInvariant
                                                    End If
                                                    ' Only reached for "n" runs, or "m" runs next to an
                                                    ' hour or seconds, because the regex assigns those
                                                    ' to Minute rather than Month.
                                                    group = match.Groups("Minute")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        ' Both "n" and a minute "m" map to .NET
                                                        ' minutes of the same width; "n" becomes "%m".
                                                        Return If(match.Value.Length = 1, "%", "") & New String("m"c, match.Value.Length)
                                                    End If
                                                    ' The short and long time tokens map to the .NET
                                                    ' standard specifiers "t" and "T".
                                                    group = match.Groups("ShortTime")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        Return "t"
                                                    End If
                                                    group = match.Groups("LongTime")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        Return "T"
                                                    End If
                                                    Dim weekRule As CalendarWeekRule
                                                    ' FirstDayOfWeek counts Sunday as 1, DayOfWeek as 0;
                                                    ' System takes the culture's first day. Week, weekday
                                                    ' and quarter numbers go in quotes, so a lone digit is
                                                    ' a literal and not a standard format.
                                                    Dim firstDay As DayOfWeek = If(_firstDayOfWeek = FirstDayOfWeek.System, DateTimeFormatInfo.CurrentInfo.FirstDayOfWeek, CType(_firstDayOfWeek - 1, DayOfWeek))
                                                    group = match.Groups("Week")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        ' Only the "ww" token needs a week rule; the weekday
                                                        ' number below uses just the first day.
                                                        Select Case _firstWeekOfYear
                                                            Case FirstWeekOfYear.FirstFourDays
                                                                weekRule = CalendarWeekRule.FirstFourDayWeek
                                                            Case FirstWeekOfYear.FirstFullWeek
                                                                weekRule = CalendarWeekRule.FirstFullWeek
                                                            Case Else
                                                                weekRule = CalendarWeekRule.FirstDay
                                                        End Select
                                                        ' With the FirstDay rule, the week holding January 1
                                                        ' is always week 1, whichever weekday starts the
                                                        ' week.
                                                        Return "'" & DateTimeFormatInfo.CurrentInfo.Calendar.GetWeekOfYear(dt, weekRule, firstDay).ToString & "'"
                                                    End If
                                                    group = match.Groups("DayOfWeek")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        ' Negative differences wrap by 7, so the result
                                                        ' always stays in 1 to 7, the first day giving 1.
                                                        Dim offset As Integer = CInt(dt.DayOfWeek) - CInt(firstDay)
                                                        ' Example: a Sunday with Monday as first day gives 0
                                                        ' - 1 = -1, which wraps to 6 and prints as 7. A
                                                        ' Wednesday gives 3 - 1 = 2 and prints as 3.
                                                        Return "'" & (If(offset >= 0, offset, offset + 7) + 1).ToString & "'"
                                                    End If
                                                    group = match.Groups("Quarter")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        ' Integer division groups months by three: month 11
                                                        ' gives (10 \ 3) + 1 = 4, and months 1 to 3 give 1.
                                                        Return "'" & ((dt.Month - 1) \ 3 + 1).ToString & "'"
                                                    End If
                                                    group = match.Groups("AM_PM")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        ' The M is escaped because .NET reads a bare M as
                                                        ' the month, while A and P pass through as literals.
                                                        ' The choice comes from the hour of dt, not from the
                                                        ' culture's designators.
                                                        Return If(dt.Hour < 12, "A\M", "P\M")
                                                    End If
                                                    ' Separators and escaped characters come back
                                                    ' unchanged. .NET turns "/" and ":" into the
                                                    ' culture's date and time separators and keeps a
                                                    ' backslash-escaped character as a literal.
                                                    Return match.Value
                                                End Function)
            ' Matches are found on the original pattern and handled left to right, so the first
            ' evaluator call sets dt before any later token needs it.
            formatExpression = _regExDate.Replace(formatExpression, evaluator)
            If isFormatted = True Then
                ' The whole rewritten pattern becomes one custom format item: "dd/mm/yyyy" becomes
                ' "{0:dd/MM/yyyy}", because "mm" between slashes has no hour or seconds beside it
                ' and counts as a month.
                Return String.Format("{0:" + formatExpression + "}", dt)
            End If
        End If
        ' IsNumeric also accepts numeric strings. A value arriving here after a date pass with no
        ' tokens still has its unchanged pattern.
        If IsNumeric(inner) Then
            Dim evaluator As New MatchEvaluator(Function(match As Match) As String
                                                    ' A sign alone inserts no value, so "@@@-@@" still
                                                    ' reaches the string placeholders.
                                                    isFormatted = isFormatted OrElse Not match.Groups("Sign").Success
                                                    Dim group As Group = match.Groups("Digits")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        ' Example: "Total #,##0.00" becomes "Total
                                                        ' {0:#,##0.00}", so the surrounding text stays
                                                        ' outside the item and String.Format copies it as it
                                                        ' is.
                                                        Return "{0:" & match.Value & "}"
                                                    End If
                                                    group = match.Groups("Currency")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        ' .NET "C" formats the value as currency under the
                                                        ' current culture.
                                                        Return "{0:C}"
                                                    End If
                                                    group = match.Groups("FormattedChar")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        ' The backslash is dropped and the character is
                                                        ' kept, so "\x" becomes "x".
                                                        Return group.Value.Substring(1)
                                                    End If
                                                    group = match.Groups("SelectOne")
                                                    If group IsNot Nothing AndAlso group.Success Then
                                                        ' CBool(inner) picks the side: nonzero values take
                                                        ' the text before the slash and zero takes the text
                                                        ' after it. With "Yes/No", 1 gives "Yes" and 0 gives
                                                        ' "No".
                                                        Return If(CBool(inner), match.Groups("First").Value, match.Groups("Second").Value)
                                                    End If
                                                    Return match.Value
                                                End Function)

            formatExpression = _regExNumeric.Replace(formatExpression, evaluator)
            If isFormatted = True Then
                If inner Is Nothing Then
                    ' A Nothing value is formatted as 0.
                    Return String.Format(formatExpression, 0)
                ElseIf inner.GetType.IsPrimitive Then
                    Return String.Format(formatExpression, inner)
                Else
                    ' Non-primitive values, such as Decimal or numeric strings, are converted to
                    ' Double first, so the string "12.5" is formatted as the number 12.5.
                    Return String.Format(formatExpression, CDbl(inner))
                End If
            End If
        End If
        ' A Nothing value becomes empty text, so each "@" then prints a space and each "&" prints
        ' nothing.
        Dim str As String = If(CStr(inner), String.Empty)
        ' The pattern length is taken before replacement. match.Index refers to positions in this
        ' same unaltered pattern, so a run whose end equals this length is the one that ends the
        ' pattern.
        Dim placeHolderLength As Integer = formatExpression.Length
        Dim copyLength As Integer = str.Length
        ' Shared cursor into str: each placeholder run resumes where the previous run stopped.
        Dim copyPosition As Integer = 0
        Dim strEvaluator As New MatchEvaluator(Function(match As Match) As String
                                                   Dim placeHolder As Group = match.Groups("At")
                                                   If placeHolder IsNot Nothing AndAlso placeHolder.Success Then
                                                       Dim newCopyLength As Integer = placeHolder.Value.Length
                                                       ' A run that ends the pattern widens to take all the
                                                       ' remaining characters. Example: with "ABCDE" and
                                                       ' "@@-@@", the first run takes "AB". The last run
                                                       ' sits at index 3, 3 + 2 = 5, so it widens to 5 - 2
                                                       ' = 3 and gives "AB-CDE".
                                                       If match.Index + newCopyLength = placeHolderLength Then
                                                           newCopyLength = Math.Max(newCopyLength, copyLength - copyPosition)
                                                       End If
                                                       If copyPosition >= copyLength Then
                                                           ' Once the input is used up, each "@" prints a
                                                           ' space.
                                                           Return New String(" "c, newCopyLength)
                                                       ElseIf copyPosition + newCopyLength <= copyLength Then
                                                           Dim ret As String = str.Substring(copyPosition, newCopyLength)
                                                           copyPosition += newCopyLength
                                                           Return ret
                                                       Else
                                                           ' A run only partly filled is padded on the right:
                                                           ' "ABC" with "@@@@@" gives "ABC" followed by two
                                                           ' spaces.
                                                           Dim ret As String = str.Substring(copyPosition).PadRight(newCopyLength, " "c)
                                                           copyPosition = copyLength
                                                           Return ret
                                                       End If
                                                   End If
                                                   placeHolder = match.Groups("And")
                                                   If placeHolder IsNot Nothing AndAlso placeHolder.Success Then
                                                       ' Same width rules as "@", except that the "&" run
                                                       ' never pads.
                                                       Dim newCopyLength As Integer = placeHolder.Value.Length
                                                       If match.Index + newCopyLength = placeHolderLength Then
                                                           newCopyLength = Math.Max(newCopyLength, copyLength - copyPosition)
                                                       End If
                                                       If copyPosition >= copyLength Then
                                                           ' Returning Nothing leaves nothing in place of the
                                                           ' run once the input is used up.
                                                           Return Nothing
                                                       ElseIf copyPosition + newCopyLength <= copyLength Then
                                                           Dim ret As String = str.Substring(copyPosition, newCopyLength)
                                                           copyPosition += newCopyLength
                                                           Return ret
                                                       Else
                                                           ' Takes only what is left, so "ABC" with "&&&&&"
                                                           ' gives "ABC" with no trailing spaces.
                                                           Dim ret As String = str.Substring(copyPosition)
                                                           copyPosition = copyLength
                                                           Return ret
                                                       End If
                                                   End If
                                                   placeHolder = match.Groups("Lower")
                                                   ' A "<" or ">" marker lowercases or uppercases the
                                                   ' input under the current culture; the placeholders
                                                   ' after it take that text, and without placeholders
                                                   ' the marker is replaced by the whole input. Only the
                                                   ' Upper group can reach the Else, since the pattern
                                                   ' has four alternatives.
                                                   If placeHolder IsNot Nothing AndAlso placeHolder.Success Then
                                                       str = str.ToLower
                                                   Else
                                                       str = str.ToUpper
                                                   End If
                                                   ' Example: "<" alone with "AbC" gives "abc". With
                                                   ' "<@@@", the marker gives empty text and the run
                                                   ' then copies "abc".
                                                   Return If(formatExpression.IndexOfAny({"@"c, "&"c}) < 0, str, String.Empty)
                                               End Function)
        ' When no string token matches, the pattern itself comes back unchanged as literal text.
        Return _regExString.Replace(formatExpression, strEvaluator)
    End Function

    Public Function GetFormat(formatType As System.Type) As Object Implements IFormatProvider.GetFormat
        ' Returning itself for ICustomFormatter lets String.Format with this provider route every
        ' format item through Format; any other requested type gets Nothing.
        If formatType Is GetType(ICustomFormatter) Then
            Return Me
        Else
            Return Nothing
        End If
    End Function

End Class
