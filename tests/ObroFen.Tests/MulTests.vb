Imports ObroFen.Data
Imports Xunit

Public Class MulTests

    <Fact>
    Public Sub MulColumns_HoldOneValuePerLanguage()
        Dim doc As New OrderDocument()
        doc.Load(LoadTests.OrderDataSet())
        doc.WaitUntilLoaded()
        Dim table = DirectCast(doc.MainTable, OrderTable)
        table.NAMEColumn.MULColumnName("EN") = "NAME_EN"
        table.NAMEColumn.MULColumnName("DE") = "NAME_DE"
        Dim en = table.NAMEColumn.MULColumn("EN")
        Assert.Equal("NAME_EN", en.Name)
        Assert.True(en.IsMULColumn)
        Assert.Same(table.NAMEColumn, en.MULBaseColumn)

        Dim row = DirectCast(table.Rows(0), ModelRow)
        row("NAME", "EN") = "Order"
        row("NAME", "DE") = "Auftrag"
        Assert.Equal("Order", row("NAME_EN"))
        Assert.Equal("Auftrag", row("NAME", "DE"))
        Assert.Equal("First", row("NAME"))
    End Sub

End Class
