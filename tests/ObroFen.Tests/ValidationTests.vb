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

    <Fact>
    Public Sub ColumnInfoTransaction_AddBV_KeepsBasesWhenIdNameIsAnEarlyString()
        ' [ID] is string 0, the context 1, the table 2 and the column ID 3, the offset of the secondary base.
        Dim transaction = ObroFen.Data.Validation.ColumnInfoCollection.BeginTransaction(False)
        Dim table As Integer = transaction.AddTable(transaction.AddContext("BVTEST"), "BVTAB")
        For Each column In {"ID", "SEC"}
            transaction.AddColumnInfo(table, -1, column, Nothing, enumContentRestrictions.None, 0, enumDatabaseDataTypes.pvarchar2, enumErrorMode.load, enumErrorMode.load,
                                      False, False, False, Nothing, Nothing, 0, Nothing, 0, False, False, False, False, False, False,
                                      Nothing, Nothing, False, False, Nothing, Nothing, Nothing, Nothing, Nothing, -1, Nothing, 0, Nothing, -1)
        Next
        transaction.AddBV(table, "BV", "ID", Nothing, {"SEC"})
        transaction.Commit()

        Dim bvs = ObroFen.Data.Validation.ColumnInfoCollection.Context("BVTEST")("BVTAB").BVs
        Assert.True(bvs.MoveNext())
        Assert.Equal("ID", bvs.IdCollectionName)
        Assert.Empty(bvs.PrimaryCollectionNames)
        Assert.Equal({"SEC"}, bvs.SecondaryCollectionNames)
    End Sub

End Class
