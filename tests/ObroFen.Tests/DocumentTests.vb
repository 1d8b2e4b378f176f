Imports System.Data
Imports ObroFen.Data
Imports Xunit

Public Class DocumentTests

    Private Shared Function LoadedDocument() As OrderDocument
        Dim doc As New OrderDocument()
        doc.Load(LoadTests.OrderDataSet())
        doc.WaitUntilLoaded()
        Return doc
    End Function

    <Fact>
    Public Sub ToDataSet_KeepsRowStateAndOriginalValue()
        Dim doc = LoadedDocument()
        Dim table = DirectCast(doc.MainTable, OrderTable)
        Dim row = DirectCast(table.Rows(0), ModelRow)
        row(table.NAMEColumn) = "Changed"
        Assert.Equal("First", row(table.NAMEColumn, DataRowVersion.Original))
        Dim ds = doc.ToDataSet()
        Dim dr = ds.Tables("ORDER").Rows(0)
        Assert.Equal(DataRowState.Modified, dr.RowState)
        Assert.Equal("Changed", dr("NAME"))
        Assert.Equal("First", dr("NAME", DataRowVersion.Original))
    End Sub

    <Fact>
    Public Sub ToJson_LoadsBackIntoANewDocument()
        Dim json = LoadedDocument().ToJSON()
        Dim copy As New OrderDocument()
        copy.Load(json)
        copy.WaitUntilLoaded()
        Dim table = DirectCast(copy.MainTable, OrderTable)
        Assert.Equal(1, table.Rows.Count)
        Assert.Equal("First", DirectCast(table.Rows(0), ModelRow)(table.NAMEColumn))
        Assert.Equal(2, table.Items.Rows.Count)
    End Sub

    <Fact>
    Public Sub Index_FindsChildRowsByKey()
        Dim doc = LoadedDocument()
        Dim items = DirectCast(doc.MainTable, OrderTable).Items
        Dim rows = items.IndexContainer.GetIndex(items.REFPKEYColumn)("O1")
        Assert.Equal(2, rows.Count)
    End Sub

    <Fact>
    Public Sub AddDeepCopy_CopiesRowWithChildren()
        Dim doc = LoadedDocument()
        Dim table = DirectCast(doc.MainTable, OrderTable)
        Dim copy = table.AddDeepCopy(DirectCast(table.Rows(0), ModelRow), "O2")
        Assert.Equal(2, table.Rows.Count)
        Assert.Equal("First", copy(table.NAMEColumn))
        Assert.Equal(4, table.Items.Rows.Count)
    End Sub

    <Fact>
    Public Sub Merge_TakesChangedAndNewRowsOfAnotherDocument()
        Dim doc = LoadedDocument()
        Dim other = LoadedDocument()
        Dim otherTable = DirectCast(other.MainTable, OrderTable)
        DirectCast(otherTable.Rows(0), ModelRow)(otherTable.NAMEColumn) = "Changed"
        otherTable.AddDeepCopy(DirectCast(otherTable.Rows(0), ModelRow), "O2")

        doc.Merge(other)
        Dim table = DirectCast(doc.MainTable, OrderTable)
        Assert.Equal(2, table.Rows.Count)
        Dim names = table.Rows.Cast(Of ModelRow)().Select(Function(r) CStr(r(table.NAMEColumn))).ToArray()
        Assert.All(names, Sub(n) Assert.Equal("Changed", n))
        Assert.Equal(4, table.Items.Rows.Count)
    End Sub

    <Fact>
    Public Sub View_FiltersSortsAndAddsRows()
        Dim doc = LoadedDocument()
        Dim items = DirectCast(doc.MainTable, OrderTable).Items
        Dim view As New ModelView("ITEMS", items)
        view.ApplySort("TEXT", System.ComponentModel.ListSortDirection.Ascending)
        Assert.Equal("nut", DirectCast(view.Rows(0), ModelRowBase)("TEXT"))
        view.RowFilter = "TEXT = 'screw'"
        Assert.Equal(1, view.Rows.Count)
        view.RowFilter = Nothing
        view.AddNew()
        Assert.Equal(3, items.Rows.Count)
    End Sub

    <Fact>
    Public Sub Columns_MoveToTheEndKeepsEveryColumn()
        Dim table = DirectCast(LoadedDocument().MainTable, OrderTable)
        table.Columns.Move(0, table.Columns.Count)
        Assert.Same(table.NAMEColumn, table.Columns(0))
        Assert.Same(table.PKEYColumn, table.Columns(table.Columns.Count - 1))
    End Sub

End Class
