Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Reihe von String-Funktionen
''' </summary>
Public Class StringHelper
    ''' <summary>
    ''' Ermittelt die Position einer öffnenden und der zugehörigen schließenden Klammer mit der selben Klammertiefe.
    ''' </summary>
    ''' <param name="iStr">zu durchsuchende Zeichenkette</param>
    ''' <param name="bracketStart">Startklammer</param>
    ''' <param name="bracketEnd">Endklammer</param>
    ''' <param name="ioStart">Start für die Suche der öffnenden Klammer.[out] Index der öffnenden Klammer des gefundenen Klammerpaares, falls Start keine öffnende Klammer war.</param>
    ''' <param name="oEnd">[out] Index hinter der schließenden Klammer des gefundenen Klammerpaares</param>
    ''' <returns>true, wenn ein Klammerpaar gefunden wurde</returns>
    Public Shared Function FindBracketLevel(ByVal iStr As String, ByVal bracketStart As String, ByVal bracketEnd As String, ByRef ioStart As Integer, ByRef oEnd As Integer) As Boolean
        ' Every False return leaves oEnd at -1. On True, oEnd points one past the closing bracket.
        oEnd = -1
        ' A start outside the string counts as not found, so IndexOf is never called with an
        ' invalid index.
        If 0 <= ioStart AndAlso ioStart < iStr.Length Then
            ioStart = iStr.IndexOf(bracketStart, ioStart)
        Else
            ioStart = -1
        End If
        If ioStart < 0 Then
            Return False
        End If
        ' With distinct brackets, each opening bracket found inside the current pair widens the
        ' pair to the next closing bracket. For example, "(a(b)c)d" gives ioStart 0 and oEnd 7.
        Dim lastStart As Integer = ioStart, lastEnd As Integer = ioStart + bracketStart.Length
        Do While lastStart >= 0 'Schleife beschreiten, bis innerste Klammer oder richtige Klammerpaarigkeit gefunden
            oEnd = iStr.IndexOf(bracketEnd, lastEnd)
            ' A missing closing bracket ends the search with False, so unbalanced input like
            ' "((a)" finds no pair.
            If oEnd < 0 Then Return False
            oEnd += bracketEnd.Length
            If bracketStart <> bracketEnd Then
                'Start-Klammer und End-Klammer sind unterschiedlich:
                lastStart = iStr.IndexOf(bracketStart, lastStart + bracketStart.Length)
                ' An opening bracket right after the closing one also counts as inside, so
                ' "(a)(b)" yields 0 to 6 as one pair.
                If lastStart < 0 Then 'keine öffnende Klammer mehr gefunden?
                    Exit Do 'ja
                ElseIf lastStart <= oEnd Then
                    'die gefundene öffnende Klammer liegt innerhalb des gefundenen Klammerpaares
                    'zum nächsten Fall, weil hier Eingeengt wurde
                Else
                    'die gefundene öffnende Klammer steht nach einem schon geschlossenen, liegt also außerhalb des Klammerpaares
                    Exit Do
                End If
            Else
                'Start-Klammer und End-Klammer sind gleich
                'Prüfen, ob die öffnende und schliessende Klammer eine Klammeeinleitung darstellt
                lastStart = iStr.IndexOf(bracketStart, oEnd)
                If lastStart <> oEnd Then
                    Exit Do 'ja
                End If
            End If
            lastEnd = oEnd
        Loop
        Return True
    End Function

    ''' <summary>
    ''' trennt die Parameter
    ''' </summary>
    ''' <param name="paramStr">Zeichenkette mit Parametern</param>
    ''' <param name="trennZeichen">Zeichen, an dem die Parameter zu trennen sind</param>
    ''' <param name="bracketpairs">öffnende/schließende Klammern, die einen "Parameter" einschließen</param>
    ''' <returns>Array von Parametern</returns>
    Public Shared Function DivideParams(ByRef paramStr As String, ByVal trennZeichen As Char, ByRef bracketpairs As String()) As String()
        ' Bracketed parts of a copy are overwritten with spaces of the same length. Separators
        ' inside them are then not split on, and every position still lines up with paramStr.
        Dim maskedStr As String = paramStr
        Dim i As Integer
        'Klammern anonymisieren
        If bracketpairs IsNot Nothing Then
            Dim bracketIndex As Integer, pairEnd As Integer
            ' bracketpairs holds opening and closing brackets alternately. With an odd count the
            ' last entry is ignored.
            Do While bracketIndex < UBound(bracketpairs)
                ' The search restarts at 0 after each masking. Masked brackets are spaces now, so
                ' the next call finds the next pair.
                i = 0
                Do While FindBracketLevel(maskedStr, bracketpairs(bracketIndex), bracketpairs(bracketIndex + 1), i, pairEnd)
                    maskedStr = maskedStr.Substring(0, i) & Space(pairEnd - i) & maskedStr.Substring(pairEnd)
                Loop
                bracketIndex += 2
            Loop
        End If
        Dim params As String() = maskedStr.Split(trennZeichen)
        'in params stehen die getrennten Parameter zusammen mit Verzerrungen
        Dim pPos As Integer = 0
        ' Each part is cut from the unmasked paramStr by its length, skipping the one-character
        ' separator. For example, "a,(b,c),d" with ( and ) masks to "a,     ,d" and yields "a",
        ' "(b,c)" and "d". An empty paramStr gives one empty part.
        For i = 0 To params.GetUpperBound(0)
            Dim partLength As Integer = params(i).Length
            params(i) = paramStr.Substring(pPos, partLength)
            pPos += partLength + 1
        Next
        Return params
    End Function

    ''' <summary>
    ''' zerlegt die Zeichenkette einer URL in ein NameValueCollection
    ''' </summary>
    ''' <param name="query">Zeichenkette einer URL</param>
    ''' <returns>NameValueCollection mit Name-Value-Werten</returns>
    Public Shared Function ProcessQueryString(ByVal query As String) As System.Collections.Specialized.NameValueCollection
        Dim result As New System.Collections.Specialized.NameValueCollection

        ' Leading and trailing question marks are removed, so "?a=1" and "a=1" give the same
        ' result.
        query = query.Trim("?"c)
        Dim trennZeichen As Integer = AscW("&"c)
        Dim params As String() = DivideParams(query, ChrW(trennZeichen), Nothing)
        For i As Integer = 0 To params.GetUpperBound(0)
            If Not params Is Nothing Then
                ' Only the first = separates name and value, so "a=b=c" gives a with value "b=c".
                ' Names and values are added without percent-decoding, and repeated names keep all
                ' values under one key.
                Dim posGleich As Integer = params(i).IndexOf("=")
                If posGleich >= 0 Then
                    result.Add(params(i).Substring(0, posGleich), params(i).Substring(posGleich + 1))
                ElseIf params(i).Length > 0 Then
                    result.Add(params(i), "")
                End If
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' zählt das Vorkommen einer Teilzeichenkette
    ''' </summary>
    ''' <param name="source">Zeichenkette, in der gesucht wird</param>
    ''' <param name="find">zu suchende Teilzeichenkette</param>
    ''' <returns>Anzahl des Vorkommens</returns>
    Public Shared Function CountStr(ByVal source As String, ByVal find As String) As Integer
        If String.IsNullOrEmpty(find) Then Return 0
        Dim findLength As Integer = find.Length
        Dim pos As Integer
        Dim cnt As Integer
        ' The search resumes after each match, so overlaps are not counted: "aa" occurs twice in
        ' "aaaa".
        pos = source.IndexOf(find)
        Do While pos >= 0
            cnt += 1
            pos = source.IndexOf(find, pos + findLength)
        Loop
        Return cnt
    End Function

    Public Shared Function CalcDate(ByVal term As String) As DateTime
        Return CalcDate(term, System.DayOfWeek.Sunday)
    End Function

    Public Shared Function CalcDate(ByVal term As String, firstDateOfWeek As System.DayOfWeek) As DateTime
        ' A term starting with a sign or digit gets the base D prepended. "-3" becomes "D+-3",
        ' three days before today, and "5" becomes "D+5".
        Dim regEx As New Regex("\A\s*[+\-\d]")
        If regEx.Match(If(term, String.Empty)).Success Then term = "D+" & term
        ' baseDate is Nothing here, which is DateTime.MinValue. A term that does not match as a
        ' whole returns that value.
        Return CalcDateCore(Nothing, term, firstDateOfWeek)
    End Function

    Public Shared Function FindCalcDateTerms(expression As String, Optional groupName As String = "Term") As MatchCollection
        'Detect {Formula} terms
        Dim reg As New Regex("\{(?<" & If(groupName = "", "Term", groupName) & ">" & csCalcDateTerm & ")\}", RegexOptions.Singleline Or RegexOptions.IgnoreCase Or RegexOptions.ExplicitCapture)
        Return reg.Matches(expression)
    End Function

    ''' <summary>
    ''' A base (baseDate, D or T for today, W week start, M month, Q quarter, Y or J year) is
    ''' followed by any number of steps. Each step has one or more signs, an optional count
    ''' defaulting to 1, and a unit. The unit may be left out only at the end, where it means days.
    ''' For example, "M+1M-1D" is the last day of the current month.
    ''' </summary>
    Public Const csCalcDateTerm As String = "\s*(?<Base>(baseDate|[DTWMQYJ]))(\s*(?<Sign>([\+-]\s*)+)\s*(?<Count>\d*)\s*(?<Unit>([DTWMQYJ]|\z)))*\s*"

    Public Shared Function CalcDate(ByVal baseDate As DateTime, ByVal term As String) As DateTime
        Return CalcDate(baseDate, term, System.DayOfWeek.Sunday)
    End Function

    Public Shared Function CalcDate(ByVal baseDate As DateTime, ByVal term As String, firstDayOfWeek As System.DayOfWeek) As DateTime
        ' Letters here act only as units, never as bases, because the term is always applied to
        ' baseDate. "M" adds one month, "3" adds three days, and an empty term returns baseDate
        ' unchanged.
        term = term.Trim(" "c, ControlChars.Tab)
        If term <> "" Then
            term = "baseDate+" & term
        End If
        Return CalcDateCore(baseDate, term, firstDayOfWeek)
    End Function

    ''' <summary>
    ''' Berechnet das Datum nach der übergebenen Term
    ''' </summary>
    ''' <param name="term">Formel nach dem Schema: [[BA} [{[+|-]{unit|ZAHL}}...]
    ''' </param>
    ''' <returns>berechnetes Datum</returns>
    Private Shared Function CalcDateCore(ByVal baseDate As DateTime, ByVal term As String, firstDayOfWeek As System.DayOfWeek) As DateTime
        Return CalcDateCore(baseDate, DateTime.Today, term, firstDayOfWeek)
    End Function

    Private Shared Function CalcDateCore(ByVal baseDate As DateTime, ByVal today As DateTime, ByVal term As String, firstDayOfWeek As System.DayOfWeek) As DateTime
        ' Built once and shared by all calls.
        Static masterReg As New Regex(csCalcDateTerm, RegexOptions.IgnoreCase Or RegexOptions.ExplicitCapture Or RegexOptions.Singleline)

        Dim dt As DateTime = baseDate
        If term <> "" Then
            Dim match As Match = masterReg.Match(term)
            ' The pattern must cover the whole term. Otherwise baseDate is returned unchanged.
            If match IsNot Nothing AndAlso match.Success AndAlso match.Index = 0 AndAlso match.Length = term.Length Then
                Dim groupBase As Group = match.Groups("Base")
                'Basis-Datum
                If Not String.Equals(groupBase.Value, "basedate", StringComparison.InvariantCultureIgnoreCase) Then
                    ' Any base other than baseDate starts from today. D and T keep today as it is.
                    dt = today
                    Select Case Char.ToLower(groupBase.Value.Chars(0))
                        Case "w"c 'letzter Wochenbeginn
                            ' Steps back to the most recent firstDayOfWeek, with today included.
                            ' With Monday as first day and today a Sunday, 0 - 1 + 7 = 6 days
                            ' back.
                            If dt.DayOfWeek > firstDayOfWeek Then
                                dt = dt.Subtract(New TimeSpan(dt.DayOfWeek - firstDayOfWeek, 0, 0, 0))
                            ElseIf dt.DayOfWeek < firstDayOfWeek Then
                                dt = dt.Subtract(New TimeSpan(dt.DayOfWeek - firstDayOfWeek + 7, 0, 0, 0))
                            End If
                        Case "m"c
                            dt = New DateTime(dt.Year, dt.Month, 1)
                        Case "q"c
                            ' First month of the quarter. May gives (5 - 1) \ 3 * 3 + 1 = 4, which
                            ' is April 1.
                            dt = New DateTime(dt.Year, ((dt.Month - 1) \ 3) * 3 + 1, 1)
                        Case "y"c, "j"c
                            dt = New DateTime(dt.Year, 1, 1)
                    End Select
                End If
                'Add Term: + 1 Day
                Dim groupSign As Group = match.Groups("Sign"), groupCount As Group = match.Groups("Count"), groupUnit As Group = match.Groups("Unit")
                ' Sign, Count and Unit each capture once per step, so capture i of each group
                ' belongs to the same step.
                If groupSign.Success Then
                    For i As Integer = 0 To groupSign.Captures.Count - 1
                        Dim sUnit As String = groupUnit.Captures(i).Value, sCount As String = groupCount.Captures(i).Value
                        Dim sign As String = groupSign.Captures(i).Value
                        ' An odd number of minus signs means subtraction. "+-" subtracts and "--"
                        ' adds.
                        Dim trendZeichen As Char = If((sign.Length - sign.Replace("-", "").Length) Mod 2 = 0, "+"c, "-"c)
                        Dim unit As Char = If(String.IsNullOrEmpty(sUnit), "d"c, Char.ToLower(sUnit.Chars(0)))
                        ' An empty count means 1. A count beyond the Integer range throws.
                        Dim cnt As Integer = If(String.IsNullOrEmpty(sCount), 1, CType(sCount, Integer))
                        ' Steps apply left to right, and month steps clamp to the month end, so
                        ' order matters. From March 1, "+1M-1D" gives March 31, but "-1D+1M" gives
                        ' March 28 or 29. A week is 7 days and a quarter is 3 months.
                        Select Case unit
                            Case "w"c, "d"c, "t"c
                                dt = dt.AddDays(If(trendZeichen = "-"c, -1, 1) * If(unit = "w"c, 7, 1) * cnt)
                            Case "m"c, "q"c
                                dt = dt.AddMonths(If(trendZeichen = "-"c, -1, 1) * If(unit = "q"c, 3, 1) * cnt)
                            Case "y"c, "j"c
                                dt = dt.AddYears(If(trendZeichen = "-"c, -1, 1) * cnt)
                        End Select
                    Next
                End If
            End If
        End If
        Return dt
    End Function

    ''' <summary>
    ''' konvertiert aus der lokalen Darstellung, dem allgemeinen Format oder dem Formula-Format ein Datum
    ''' </summary>
    ''' <param name="term">Zeichenkette zum interpretieren</param>
    ''' <param name="ci">gewünschte CultureInfo</param>
    ''' <param name="firstDayOfWeek">Der erste Tag in der Woche</param>
    ''' <param name="isFormulaFormat">[out] true, wenn die Zeichenkette als Formula aufgefasst wurde</param>
    ''' <param name="lastException">[out] Exception, falls Fehler aufgetreten sind</param>
    ''' <returns>gefundenes Datum</returns>
    Public Shared Function ConvertToDate(ByVal term As String, ByVal ci As CultureInfo, ByVal firstDayOfWeek As System.DayOfWeek, ByRef isFormulaFormat As Boolean, ByRef lastException As Exception) As DateTime
        ' The base is Date.Now, so formulas starting with + or - keep the current time of day.
        Return ConvertToDate(Date.Now, term, ci, firstDayOfWeek, isFormulaFormat, lastException)
    End Function
    ''' <summary>
    ''' konvertiert aus der lokalen Darstellung, dem allgemeinen Format oder dem Formula-Format ein Datum
    ''' </summary>
    ''' <param name="baseDate">Basisdatum für Formula-Format</param>
    ''' <param name="term">Zeichenkette zum interpretieren</param>
    ''' <param name="ci">gewünschte CultureInfo</param>
    ''' <param name="firstDayOfWeek">Der erste Tag in der Woche</param>
    ''' <param name="isFormulaFormat">[out] true, wenn die Zeichenkette als Formula aufgefasst wurde</param>
    ''' <param name="lastException">[out] Exception, falls Fehler aufgetreten sind</param>
    ''' <returns>gefundenes Datum</returns>
    Public Shared Function ConvertToDate(ByVal baseDate As DateTime, ByVal term As String, ByVal ci As CultureInfo, ByVal firstDayOfWeek As System.DayOfWeek, ByRef isFormulaFormat As Boolean, ByRef lastException As Exception) As DateTime
        Try
            ' At position 0 the alternatives are tried in order: d.M.yyyy, digits only, formula
            ' (a start with + or -, or a whole term starting with D, W, M, Q, J, Y in any case),
            ' then any text. The last alternative matches any non-empty text, so only an empty
            ' or Nothing term fails.
            Dim formatReg As New Regex("((?<DEFormat>(?<Day>\d{1,2})\.(?<Month>\d{1,2})\.\d{4})|(?<UniversalFormat>\d+\z)|(?<FormulaFormat>(?=[\+\-]|" & csCalcDateTerm & "\z)[\+\-DWMQJY].*)|(?<LocalFormat>.+))", RegexOptions.IgnoreCase Or RegexOptions.ExplicitCapture Or RegexOptions.Singleline)
            Dim match As Match = formatReg.Match(If(term Is Nothing, "", term))
            Dim groupFormula As Group = If(match Is Nothing, Nothing, match.Groups("FormulaFormat"))
            ' Set before any parsing, so it is valid even when an exception is caught.
            isFormulaFormat = groupFormula IsNot Nothing AndAlso groupFormula.Success
            If match IsNot Nothing AndAlso match.Success Then
                Dim groupLocal As Group = match.Groups("DEFormat")
                If isFormulaFormat Then
                    ' A leading sign adds the term to baseDate including its time. A letter base
                    ' is resolved against baseDate's date instead of the real today.
                    If "+-".IndexOf(match.Value.Substring(0, 1)) > -1 Then
                        Return CalcDate(baseDate, match.Value, firstDayOfWeek)
                    Else
                        Return CalcDateCore(baseDate, New Date(baseDate.Year, baseDate.Month, baseDate.Day), match.Value, firstDayOfWeek)
                    End If
                ElseIf groupLocal IsNot Nothing AndAlso groupLocal.Success AndAlso groupLocal.Value = term Then
                    ' The format mirrors the digit counts, for example "1.12.2020" uses
                    ' "d.MM.yyyy". It is parsed with invariant info whatever ci is.
                    Dim format As New System.Text.StringBuilder(10)
                    format.Append("d"c, match.Groups("Day").Value.Length)
                    format.Append(".")
                    format.Append("M"c, match.Groups("Month").Value.Length)
                    format.Append(".yyyy")
                    Return DateTime.ParseExact(groupLocal.Value, format.ToString, DateTimeFormatInfo.InvariantInfo)
                Else
                    groupLocal = match.Groups("UniversalFormat")
                    If groupLocal IsNot Nothing AndAlso groupLocal.Success Then
                        Select Case groupLocal.Value.Length
                            Case 8
                                Return DateTime.ParseExact(groupLocal.Value, "yyyyMMdd", DateTimeFormatInfo.InvariantInfo)
                            Case 14
                                Return DateTime.ParseExact(groupLocal.Value, "yyyyMMddHHmmss", DateTimeFormatInfo.InvariantInfo)
                            ' Other digit counts return Nothing without setting lastException.
                            Case Else
                                Return Nothing
                        End Select
                    Else
                        ' A trailing date separator is dropped, so "1.2." with a German culture
                        ' parses as "1.2".
                        If term.EndsWith(ci.DateTimeFormat.DateSeparator) Then term = term.Substring(0, term.Length - 1)
                        Return DateTime.Parse(term, ci.DateTimeFormat)
                    End If
                End If
            Else
                Return Nothing
            End If
        Catch ex As Exception
            ' lastException is only written on failure, so callers must clear it before the call.
            ' Failures return DateTime.MinValue.
            lastException = ex
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' rundet das Datum anhand einer übergebenen Formel
    ''' </summary>
    ''' <param name="baseDate">zu rundendesDatum</param>
    ''' <param name="rounding">Rundungsformel, z.B. MB=Monatsbeginn</param>
    ''' <returns>gerundetes Datum</returns>
    Public Shared Function RoundDate(ByVal baseDate As DateTime, ByVal rounding As String) As DateTime
        ' Codes are case-sensitive. All codes except p1D and m1D drop the time of day. Unknown
        ' codes return Nothing, which is DateTime.MinValue.
        Select Case rounding
            Case "MB" 'Monatsbeginn (kleinstes Datum des Monats)
                Return New DateTime(baseDate.Year, baseDate.Month, 1)
            Case "ME" 'Monatsende (höchstes Datum des Monats)
                ' The first of the next month minus one day gives the last day, leap years
                ' included.
                Return New DateTime(baseDate.Year, baseDate.Month, 1).AddMonths(1).AddDays(-1)
            Case "MM" 'Monatsmitte
                Return New DateTime(baseDate.Year, baseDate.Month, 15)
            Case "YB" 'Jahresbeginn (kleinstes Datum des Jahres)
                Return New DateTime(baseDate.Year, 1, 1)
            Case "YE" 'Jahresende (höchstes Datum des Jahres)
                Return New DateTime(baseDate.Year, 12, 31)
            Case "QB", "QE" 'Quartalsbeginn / Quartalsende
                Dim qtr As Integer = (((baseDate.Month() - 1) \ 3) * 3 + 1)
                If rounding = "QB" Then
                    Return New DateTime(baseDate.Year, qtr, 1)
                Else
                    ' qtr + 2 is the last month of the quarter. February gives qtr 1, so March 1
                    ' plus one month minus one day is March 31.
                    Return New DateTime(baseDate.Year, qtr + 2, 1).AddMonths(1).AddDays(-1)
                End If
            Case "p1D"
                Return baseDate.AddDays(1)
            Case "m1D"
                Return baseDate.AddDays(-1)
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' ersetzt das letzte Vorkommen einer Teilzeichenkette
    ''' </summary>
    ''' <param name="find">zu suchende Zeichenkette</param>
    ''' <param name="replace">zu ersetzende Zeichenkette</param>
    ''' <param name="str">Zeichenkette</param>
    ''' <returns>str mit bei letzten Vorkommen von find durch replace ersetzter Zeichenkette</returns>
    Public Shared Function ReplaceLastOccurence(ByVal find As String, ByVal replace As String, ByVal str As String) As String
        ' Nothing or an empty str comes back unchanged.
        If String.IsNullOrEmpty(str) = False Then
            ' LastIndexOf(String) compares using the current culture.
            Dim pos As Integer = str.LastIndexOf(find)
            If pos = -1 Then
                Return str
            Else
                Dim first As String = str.Substring(0, pos)
                Dim last As String = str.Substring(pos + find.Length)
                Return first & replace & last
            End If
        Else
            Return str
        End If
    End Function

    ''' <summary>
    ''' ersetzt das Vorkommen einer Teilzeichenkette am Ende der Zeichenkette
    ''' </summary>
    ''' <param name="str">Zeichenkette, die auszuwerten ist</param>
    ''' <param name="end">zu suchende Teilzeichenkette</param>
    ''' <param name="newEnd">zu ersetzende Teilzeichenkette</param>
    ''' <param name="ignoreCase">Groß-/Kleinschreibung ignorieren</param>
    ''' <returns>str, bei dem end durch newEnd ersetzt wurde</returns>
    Public Shared Function ReplaceEnd(ByVal str As String, ByVal [end] As String, ByVal newEnd As String, Optional ByVal ignoreCase As Boolean = True) As String
        ' end is a regular-expression pattern, not literal text, and newEnd is a replacement
        ' pattern in which $1 is the matched end. $ also matches before a final newline.
        If ignoreCase Then
            Return Regex.Replace(str, "(" & [end] & ")" & "$", newEnd, RegexOptions.IgnoreCase)
        Else
            Return Regex.Replace(str, "(" & [end] & ")" & "$", newEnd)
        End If
    End Function

End Class
