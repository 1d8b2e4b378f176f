Imports System.Data
Imports ObroFen.Data
Imports Xunit

Public Class LoadTests

    Friend Shared Function OrderDataSet() As DataSet
        Dim ds As New DataSet("ORDERS")
        Dim order = ds.Tables.Add("ORDER")
        order.Columns.Add("PKEY", GetType(String))
        order.Columns.Add("NAME", GetType(String))
        order.Columns.Add("QTY", GetType(Integer))
        order.PrimaryKey = {order.Columns("PKEY")}
        Dim item = ds.Tables.Add("ITEM")
        item.Columns.Add("PKEY", GetType(String))
        item.Columns.Add("REFPKEY", GetType(String))
        item.Columns.Add("TEXT", GetType(String))
        ds.Relations.Add("ORDER_ITEM", order.Columns("PKEY"), item.Columns("REFPKEY")).Nested = True
        order.Rows.Add("O1", "First", 3)
        item.Rows.Add("I1", "O1", "screw")
        item.Rows.Add("I2", "O1", "nut")
        ds.AcceptChanges()
        Return ds
    End Function

    ''' <summary>An OrderDocument loaded from OrderDataSet.</summary>
    Friend Shared Function LoadedDocument() As OrderDocument
        Dim doc As New OrderDocument()
        doc.Load(OrderDataSet())
        doc.WaitUntilLoaded()
        Return doc
    End Function

    <Fact>
    Public Sub LoadDataSet_FillsMainAndChildTable()
        Dim doc As New OrderDocument()
        doc.Load(OrderDataSet())
        doc.WaitUntilLoaded()
        Dim table = DirectCast(doc.MainTable, OrderTable)
        Assert.Equal(1, table.Rows.Count)
        Dim row = DirectCast(table.Rows(0), ModelRow)
        Assert.Equal("First", row(table.NAMEColumn))
        Assert.Equal(3, row(table.QTYColumn))
        Assert.Equal(2, table.Items.Rows.Count)
    End Sub

End Class
