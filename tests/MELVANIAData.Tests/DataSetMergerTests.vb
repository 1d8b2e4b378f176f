Imports System.Data.Linq.Mapping
Imports MELVANIA.Data
Imports Xunit

<Table(Name:="ITEM")>
Public Class MergeItem
    <Column(Name:="PKEY"), ExtendedProperty("KEY")>
    Public Property Id As String
    <Column(Name:="NAME"), ExtendedProperty("DESC")>
    Public Property Name As String
    <Column(Name:="SIZE")>
    Public Property Size As Integer
    <Column(Name:="DUE")>
    Public Property Due As Date?
    <DataSetMerger.Ignore, Column(Name:="SECRET")>
    Public Property Secret As String
End Class

Public Class DataSetMergerTests

    <Fact>
    Public Sub ObjectsBecomeRowsAndRowsBecomeObjects()
        Dim ds As New DataSet
        ds.Merge({New MergeItem With {.Id = "1", .Name = "first", .Size = 7, .Secret = "x"},
                  New MergeItem With {.Id = "2", .Name = "second", .Size = 9, .Due = #2024-05-01#}}.ToList)

        Dim table = ds.Tables("ITEM")
        Assert.Equal(2, table.Rows.Count)
        Assert.Equal(GetType(Integer), table.Columns("SIZE").DataType)
        Assert.Equal(GetType(Date), table.Columns("DUE").DataType)
        Assert.False(table.Columns.Contains("SECRET"))
        Assert.Equal("first", table.Rows(0)("NAME"))
        Assert.True(table.Rows(0).IsNull("DUE"))
        Assert.Equal(#2024-05-01#, table.Rows(1)("DUE"))

        table.Columns("PKEY").ExtendedProperties("ColFunction") = "KEY"
        table.Columns("NAME").ExtendedProperties("ColFunction") = "DESC"
        Dim items = ExtendedPropertyConverter.Convert(Of MergeItem)(ds).ToList
        Assert.Equal({"1", "2"}, items.Select(Function(i) i.Id))
        Assert.Equal({"first", "second"}, items.Select(Function(i) i.Name))
        Assert.Equal({"first", "second"}, ds.ToDictionary("ITEM").Values)
    End Sub

    <Fact>
    Public Sub AnArrayOfObjectsBecomesRows()
        Dim ds As New DataSet
        ds.Merge({New MergeItem With {.Id = "1", .Name = "first"}, New MergeItem With {.Id = "2", .Name = "second"}})

        Assert.Equal({"first", "second"}, ds.Tables("ITEM").Rows.Cast(Of DataRow).Select(Function(r) r("NAME")))
    End Sub

    <Fact>
    Public Sub RowIsFilledFromTheMappedColumnsOnly()
        Dim table As New DataTable("ITEM")
        table.Columns.Add("NAME")
        table.Columns.Add("SIZE", GetType(Integer))
        table.Columns.Add("DUE", GetType(Date))
        Dim row = table.NewRow
        DataSetMerger.Merge(row, New MergeItem With {.Name = "n", .Size = 3})
        Assert.Equal("n", row("NAME"))
        Assert.Equal(3, row("SIZE"))
        Assert.True(row.IsNull("DUE"))
        Assert.Throws(Of ArgumentNullException)(Sub() DataSetMerger.Merge(row, Nothing))
    End Sub

End Class
