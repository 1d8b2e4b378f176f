Imports Int01Clt
Imports PatConstants
Imports Xunit

Public Class ShortCutTests

    <Fact>
    Public Sub New_ParsesModifiersAliasesAndSecondKey()
        Dim sc As New ShortCut("Strg+Umschalt+A, B")
        Assert.Equal(Keys.Control Or Keys.Shift, sc.ModifierKeys)
        Assert.Equal(Keys.A, sc.Key)
        Assert.Equal(Keys.B, sc.SecondKey)

        ' Aliases are matched without regard to case; other names go to KeysConverter.
        Dim del As New ShortCut("alt+entf")
        Assert.Equal(Keys.Alt, del.ModifierKeys)
        Assert.Equal(Keys.Delete, del.Key)
        Assert.Equal(Keys.None, del.SecondKey)
        Assert.Equal(Keys.F5, New ShortCut("F5").Key)
    End Sub

    <Fact>
    Public Sub ToString_PutsModifiersOnTheFirstKeyOnly()
        Dim text = New ShortCut(Keys.Control, Keys.S, Keys.D1).ToString
        Assert.StartsWith("Ctrl+S", text)
        Assert.EndsWith(", D1", text)
        Assert.Equal(Keys.Control, New ShortCut(text).ModifierKeys)
        ' Both keys zero: Nothing.
        Assert.Null(ShortCut.ToString(Keys.None, Keys.None))
    End Sub

End Class

Public Class FunctionDescriptionTests

    <Fact>
    Public Sub FromRow_EnabledAndVisiblePerEditMode()
        Dim table As New DataTable("FNCO")
        For Each c In {"PKEY", "BEZEICHNUNG", "SHORTCUT"}
            table.Columns.Add(c, GetType(String))
        Next
        table.Columns.Add("EAMODESENABLED", GetType(Integer))
        table.Columns.Add("EAMODESVISIBLE", GetType(Integer))
        table.Columns.Add("SMALLICON", GetType(Boolean))
        Dim row = table.Rows.Add("cmdSave", "Speichern", "Ctrl+S", enumEAMode.Insert Or enumEAMode.Change, DBNull.Value, True)

        Dim fd As New FunctionDescription(row)
        Assert.True(fd.IsCoreFunction)
        Assert.True(fd.SmallIcon)
        Assert.False(fd.LargeIcon)
        Assert.Equal("cmdSave (Speichern)", fd.ToString)
        ' Enabled is a bit test: Insert|Change overlaps Change and Search (3), not Init (4).
        Assert.True(fd.EnabledInEAMode(enumEAMode.Change))
        Assert.True(fd.EnabledInEAMode(enumEAMode.Search))
        Assert.False(fd.EnabledInEAMode(enumEAMode.Init))
        ' A null visibility column means no mode.
        Assert.False(fd.VisibleInEAMode(enumEAMode.Change))

        Dim copy = fd.Copy
        Assert.True(copy.EnabledInEAMode(enumEAMode.Insert))
        Assert.Equal("Ctrl+S", copy.ShortCut)
    End Sub

End Class
