Imports ObroFen.Data
Imports PatConstants
Imports Xunit

Public Class ValidationTests

    <Fact>
    Public Sub Validate_ReportsPrimaryKeyWithTrailingSpace()
        Dim ds = LoadTests.OrderDataSet()
        ds.Tables("ITEM").Rows.Clear()
        ds.Tables("ORDER").Rows.Add("O2 ", "Second", 1)
        ds.AcceptChanges()
        Dim doc As New OrderDocument()
        doc.Load(ds)
        doc.WaitUntilLoaded()
        Dim table = DirectCast(doc.MainTable, OrderTable)

        Dim results = doc.Validate()
        Dim result = Assert.Single(results)
        Assert.Equal(enumMessageType.Error, result.MessageType)
        Assert.Same(table.PKEYColumn, result.Column)
        Assert.Contains("space", result.Message)
    End Sub

    <Fact>
    Public Sub ColumnMessages_ReadBackFromTheRow()
        Dim doc = LoadTests.LoadedDocument()
        Dim row = DirectCast(doc.MainTable.Rows(0), ModelRow)
        row.ColumnError("NAME") = "wrong"
        row.ValidationMessage("NAME") = "check"
        Assert.Equal("wrong", row.ColumnError("NAME"))
        Assert.Equal("check", row.ValidationMessage("NAME"))
    End Sub

End Class
