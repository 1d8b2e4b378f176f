Imports Xunit

Public Class StringHlpTests

    <Fact>
    Public Sub CalcDate_AppliesStepsLeftToRight()
        Dim baseDate As New DateTime(2024, 3, 1)
        Assert.Equal(New DateTime(2024, 3, 31), StringHelper.CalcDate(baseDate, "+1M-1D"))
        Assert.Equal(New DateTime(2024, 3, 29), StringHelper.CalcDate(baseDate, "-1D+1M"))
        Assert.Equal(DateTime.Today.AddDays(-3), StringHelper.CalcDate("-3"))
        ' A term that is not a formula leaves the base date unchanged.
        Assert.Equal(baseDate, StringHelper.CalcDate(baseDate, "+x"))
    End Sub

    <Fact>
    Public Sub DivideParams_KeepsBracketedSeparators()
        Dim s As String = "a,(b,c),d"
        Assert.Equal({"a", "(b,c)", "d"}, StringHelper.DivideParams(s, ","c, {"(", ")"}))
    End Sub

    <Fact>
    Public Sub DivideParams_KeepsQuotedSeparators()
        Dim s As String = "a,""b,c"",d"
        Assert.Equal({"a", """b,c""", "d"}, StringHelper.DivideParams(s, ","c, {"""", """"}))
    End Sub

    <Fact>
    Public Sub ConvertToDate_ParsesLocalDateStartingWithFormulaLetter()
        Dim isFormula As Boolean
        Dim ex As Exception = Nothing
        Dim result = StringHelper.ConvertToDate(New DateTime(2024, 1, 1), "Dec 5, 2020", Globalization.CultureInfo.InvariantCulture, DayOfWeek.Monday, isFormula, ex)
        Assert.Equal(New DateTime(2020, 12, 5), result)
        Assert.False(isFormula)
        Assert.Null(ex)
    End Sub

    <Fact>
    Public Sub VB6Formatter_FormatsDatesAndNumbers()
        Dim d As New DateTime(2024, 3, 5, 9, 7, 30)
        Assert.Equal("2024-03-05", VB6Formatter.Format(d, "yyyy-mm-dd"))
        Assert.Equal("09:07:30", VB6Formatter.Format(d, "hh:mm:ss"))
        Assert.Equal("09:07", VB6Formatter.Format(d, "hh:mm"))
        Assert.Equal("07:30", VB6Formatter.Format(d, "mm:ss"))
        Assert.Equal("9:07 AM", VB6Formatter.Format(d, "h:mm AM/PM"))
        Assert.Equal("09:07", VB6Formatter.Format(New DateTimeOffset(d), "hh:mm"))
        Assert.Equal("15:30", VB6Formatter.Format(New DateTime(2024, 3, 5, 15, 30, 0), "hh:mm"))
        Assert.Equal("3:30 PM", VB6Formatter.Format(New DateTime(2024, 3, 5, 15, 30, 0), "h:mm AM/PM"))
        Assert.Equal("05.03.2024", VB6Formatter.Format(d, "DD.MM.YYYY"))
        Assert.Equal((1234.5).ToString("#,##0.00"), VB6Formatter.Format(1234.5, "#,##0.00"))
        Assert.Equal((1234.5).ToString("#,##0.##"), VB6Formatter.Format(1234.5, "#,##0.##"))
        Assert.Equal((1234.5).ToString("#.##"), VB6Formatter.Format(1234.5, "#.##"))
        Assert.Equal("1234", VB6Formatter.Format(1234, "###"))
        Assert.Equal((1234567.5).ToString("#,##0.00"), VB6Formatter.Format(1234567.5, "#,###,##0.00"))
        Assert.Equal((1234.5).ToString(), VB6Formatter.Format(1234.5, ""))
    End Sub

    <Fact>
    Public Sub VB6Formatter_FormatsStrings()
        Assert.Equal("ABC-DEF", VB6Formatter.Format("abcdef", ">@@@-@@@"))
        Assert.Equal("abc", VB6Formatter.Format("ABC", "<&&&"))
        Assert.Equal("HELLO", VB6Formatter.Format("Hello", ">"))
        Assert.Equal("123-45", VB6Formatter.Format("12345", "@@@-@@"))
    End Sub

    <Fact>
    Public Sub VB6Formatter_ServesAsProviderWithoutFormat()
        Dim provider As New VB6Formatter()
        Assert.Equal("5 " & (1.5).ToString("0.00"), String.Format(provider, "{0} {1:0.00}", 5, 1.5))
    End Sub

    <Fact>
    Public Sub VB6Formatter_RecognisesShortTimeAndShortDate()
        Dim d As New DateTime(2024, 3, 5, 9, 7, 30)
        Assert.Equal(d.ToString("t"), VB6Formatter.Format(d, "Short Time"))
        Assert.Equal(d.ToString("d"), VB6Formatter.Format(d, "Short Date"))
    End Sub

    <Fact>
    Public Sub VB6Formatter_WeekdayCountsOneToSevenFromSunday()
        Assert.Equal("1.", VB6Formatter.Format(New DateTime(2024, 3, 3), "w."))
        Assert.Equal("3.", VB6Formatter.Format(New DateTime(2024, 3, 5), "w."))
        Assert.Equal("7", VB6Formatter.Format(New DateTime(2024, 3, 9), "w"))
        Assert.Equal("1", VB6Formatter.Format(New DateTime(2024, 3, 9), "q"))
    End Sub

    <Fact>
    Public Sub VB6Formatter_WeekOfYearStartsOnSunday()
        ' 1 January 2024 is a Monday; Sunday the 7th opens week 2.
        Assert.Equal("1.", VB6Formatter.Format(New DateTime(2024, 1, 6), "ww."))
        Assert.Equal("2.", VB6Formatter.Format(New DateTime(2024, 1, 7), "ww."))
    End Sub

    <Fact>
    Public Sub StringNode_StoresAndRebuildsValues()
        Dim node As New StringNode("NAME", "a<b")
        node("CITY", 1) = "Bern"
        Assert.Equal(2, node.InnerValueCount("CITY"))
        Dim copy As New StringNode(node.ToString())
        Assert.Equal("a<b", copy("NAME"))
        Assert.Equal("Bern", copy("CITY", 1))
        Assert.Equal("", copy("CITY"))
        Assert.Null(copy("MISSING"))
    End Sub

    <Fact>
    Public Sub Translation_ReplacesCharactersAndWords()
        Assert.Equal("Strasse aeu", New Translation("ßäü", "ss", "ae", "u").Replace("Straße äü"))
        Dim words As New Translation({"cat", "dog"}, {"dog", "cat"})
        Assert.Equal("dog chases cat", words.Replace("cat chases dog"))
    End Sub

    <Fact>
    Public Sub Translation_ReplacesPatternCharactersLiterally()
        Assert.Equal("1 plus 1 = 2 USD", New Translation("+$", " plus ", " USD").Replace("1+1 = 2$"))
    End Sub
End Class
