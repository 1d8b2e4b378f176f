Imports System.Data
Imports ObroFen.Data
Imports Xunit

Public Class FilterTests

    Private Shared Function TwoOrders() As OrderDocument
        Dim ds = LoadTests.OrderDataSet()
        ds.Tables("ORDER").Rows.Add("O2", "Second", 1)
        ds.Tables("ITEM").Rows.Add("I3", "O2", "bolt")
        ds.AcceptChanges()
        Dim doc As New OrderDocument()
        doc.Load(ds)
        doc.WaitUntilLoaded()
        Return doc
    End Function

    <Fact>
    Public Sub RowFilter_ExistsAndCountOverChildTable()
        Dim doc = TwoOrders()
        Dim table = DirectCast(doc.MainTable, OrderTable)
        Dim view As New ModelView("ORDERS", table)
        Assert.Equal(2, view.Rows.Count)

        view.RowFilter = "Exists[ITEM](TEXT = 'bolt')"
        Assert.Equal(1, view.Rows.Count)
        Assert.Equal("Second", DirectCast(view.Rows(0), ModelRowBase)("NAME"))

        view.RowFilter = "Count[ITEM](TEXT <> '') = 2"
        Assert.Equal(1, view.Rows.Count)
        Assert.Equal("First", DirectCast(view.Rows(0), ModelRowBase)("NAME"))
    End Sub

    ' A deleted child row that is restored counts for its order again.
    <Fact>
    Public Sub RowFilter_ExistsCountsARestoredChildRowAgain()
        Dim doc = TwoOrders()
        Dim table = DirectCast(doc.MainTable, OrderTable)
        Dim view As New ModelView("ORDERS", table)
        view.RowFilter = "Exists[ITEM](TEXT = 'bolt')"
        Dim bolt = table.Items.Rows.Cast(Of ModelRow)().Single(Function(r) CStr(r(table.Items.TEXTColumn)) = "bolt")
        bolt.Delete()
        Assert.Equal(0, view.Rows.Count)
        bolt.RejectChanges()
        Assert.Equal(1, view.Rows.Count)
    End Sub

    <Fact>
    Public Sub RowFilter_ComparesWithANegativeNumber()
        Dim view As New ModelView("ORDERS", DirectCast(TwoOrders().MainTable, OrderTable))
        view.RowFilter = "QTY > -1 And QTY < 2"
        Assert.Equal("Second", view.Rows.Cast(Of ModelRowBase)().Single()("NAME"))
    End Sub

    <Fact>
    Public Sub RowFilter_StringWithDoubledQuoteMatchesTheApostrophe()
        Dim table = DirectCast(TwoOrders().MainTable, OrderTable)
        DirectCast(table.Rows(1), ModelRow)(table.NAMEColumn) = "O'Neil"
        Dim view As New ModelView("ORDERS", table)
        view.RowFilter = "NAME = 'O''Neil'"
        Assert.Equal(1, view.Rows.Count)
    End Sub

    <Fact>
    Public Sub RowFilter_InMatchesAValueOfTheList()
        Dim view As New ModelView("ORDERS", DirectCast(TwoOrders().MainTable, OrderTable))
        view.RowFilter = "QTY In (1, 2)"
        Assert.Equal("Second", view.Rows.Cast(Of ModelRowBase)().Single()("NAME"))
    End Sub

    <Fact>
    Public Sub RowFilter_BracketedArithmeticKeepsItsNumber()
        Dim view As New ModelView("ORDERS", DirectCast(TwoOrders().MainTable, OrderTable))
        view.RowFilter = "QTY = (2 - 1)"
        Assert.Equal("Second", view.Rows.Cast(Of ModelRowBase)().Single()("NAME"))
    End Sub

    <Fact>
    Public Sub ColumnFilterText_WithAnApostropheParsesBack()
        Dim table = DirectCast(TwoOrders().MainTable, OrderTable)
        DirectCast(table.Rows(1), ModelRow)(table.NAMEColumn) = "O'Neil"
        Dim view As New ModelView("ORDERS", table)
        view.RowFilter = (table.NAMEColumn + "O'Neil").ToString()
        Assert.Equal(1, view.Rows.Count)
    End Sub

End Class
