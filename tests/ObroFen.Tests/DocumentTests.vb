Imports System.Data
Imports ObroFen.Data
Imports Xunit

Public Class DocumentTests

    <Fact>
    Public Sub ToDataSet_KeepsRowStateAndOriginalValue()
        Dim doc = LoadTests.LoadedDocument()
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
        Dim json = LoadTests.LoadedDocument().ToJSON()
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
        Dim doc = LoadTests.LoadedDocument()
        Dim items = DirectCast(doc.MainTable, OrderTable).Items
        Dim rows = items.IndexContainer.GetIndex(items.REFPKEYColumn)("O1")
        Assert.Equal(2, rows.Count)
    End Sub

    <Fact>
    Public Sub AddDeepCopy_CopiesRowWithChildren()
        Dim doc = LoadTests.LoadedDocument()
        Dim table = DirectCast(doc.MainTable, OrderTable)
        Dim copy = table.AddDeepCopy(DirectCast(table.Rows(0), ModelRow), "O2")
        Assert.Equal(2, table.Rows.Count)
        Assert.Equal("First", copy(table.NAMEColumn))
        Assert.Equal(4, table.Items.Rows.Count)
    End Sub

    <Fact>
    Public Sub Merge_TakesChangedAndNewRowsOfAnotherDocument()
        Dim doc = LoadTests.LoadedDocument()
        Dim other = LoadTests.LoadedDocument()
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
        Dim doc = LoadTests.LoadedDocument()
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
        Dim table = DirectCast(LoadTests.LoadedDocument().MainTable, OrderTable)
        table.Columns.Move(0, table.Columns.Count)
        Assert.Same(table.NAMEColumn, table.Columns(0))
        Assert.Same(table.PKEYColumn, table.Columns(table.Columns.Count - 1))
    End Sub

    <Fact>
    Public Sub RowView_GetsOriginalValueOfChangedRow()
        Dim doc = LoadTests.LoadedDocument()
        Dim table = DirectCast(doc.MainTable, OrderTable)
        DirectCast(table.Rows(0), ModelRow)(table.NAMEColumn) = "Changed"
        For Each rowStates In {DataViewRowState.CurrentRows, DataViewRowState.OriginalRows}
            Dim view As New ModelView("ORDERS", table, True, rowStates)
            Dim name = DirectCast(view.Columns("NAME"), Generic.ModelColumn(Of String))
            Assert.Equal("First", DirectCast(view.Rows(0), ModelRowView).Get(name, DataRowVersion.Original))
        Next
    End Sub

    <Fact>
    Public Sub RowHandlers_StayRaisedWhenAnotherIsRemoved()
        Dim doc = LoadTests.LoadedDocument()
        Dim table = DirectCast(doc.MainTable, OrderTable)
        Dim row = DirectCast(table.Rows(0), ModelRow)
        Dim raised = 0
        Dim first As System.ComponentModel.PropertyChangedEventHandler = Sub(s, e) Return
        AddHandler row.PropertyChanged, first
        AddHandler row.PropertyChanged, Sub(s, e) raised += 1
        RemoveHandler row.PropertyChanged, first
        row(table.NAMEColumn) = "Changed"
        Assert.NotEqual(0, raised)
    End Sub

    <Fact>
    Public Sub ToDataTable_WithConstraints_PutsRowConstraintsUnderTheirColumn()
        Dim table = DirectCast(LoadTests.LoadedDocument().MainTable, OrderTable)
        Dim dt = ModelRowContainer.ToDataTableConverter.IncludeConstraints.ToDataTable(table)
        Dim row = DirectCast(table.Rows(0), ModelRow)
        Assert.Equal(CInt(row.RowConstraints), dt.Rows(0)("¶"))
        Assert.Equal(row.ObjectIdentifier, dt.Rows(0)("¤RowIdentifier"))
    End Sub

End Class
