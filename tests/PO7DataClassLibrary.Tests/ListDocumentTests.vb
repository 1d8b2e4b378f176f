Imports System.Data
Imports Xunit

Public Class ListDocumentTests

    ''' <summary>The list document the type provider names for PS.LIST, loaded with listing.</summary>
    Private Shared Function LoadListing(listing As DataTable) As PO7DataClassLibrary.Runtime.ListDocument
        Dim doc = DirectCast(Activator.CreateInstance(PO7DataClassLibrary.Runtime.ModelDocumentTypeProvider.GetType("PS.LIST")), PO7DataClassLibrary.Runtime.ListDocument)
        doc.Load(listing)
        doc.WaitUntilLoaded()
        Return doc
    End Function

    ' A list (the LISTING a query gives) loads into the list document the type provider names for PS.LIST.
    <Fact>
    Public Sub AListLoadsIntoTheListDocument()
        Dim ds As New DataSet()
        Dim listing = ds.Tables.Add("LISTING")
        listing.Columns.Add("PKEY", GetType(String))
        listing.Columns.Add("BEZ", GetType(String))
        For Each key In {"pt", "tm", "gm"}
            listing.Rows.Add(key, "list " & key)
        Next
        ds.AcceptChanges()
        Dim doc = LoadListing(listing)
        Assert.Equal({"list pt", "list tm", "list gm"}, doc.MainTable.Rows.Cast(Of ObroFen.Data.ModelRowBase).Select(Function(r) CStr(r.Item("BEZ"))))
    End Sub

    ' A loaded row with no server conflict reports none.
    <Fact>
    Public Sub ALoadedRowHasNoServerConflict()
        Dim ds As New DataSet()
        Dim listing = ds.Tables.Add("LISTING")
        listing.Columns.Add("PKEY", GetType(String))
        listing.Rows.Add("pt")
        ds.AcceptChanges()
        Dim row = DirectCast(LoadListing(listing).MainTable.Rows(0), PO7DataClassLibrary.Runtime.ListHelper.ModelRow)
        Assert.False(row.HasServerConflict)
    End Sub

    ' A list info row without a stored list definition adds no definition, and the list still loads.
    <Fact>
    Public Sub AListInfoWithoutDefinitionIsSkipped()
        Dim ds As New DataSet()
        Dim listing = ds.Tables.Add("LISTING")
        listing.Columns.Add("PKEY", GetType(String))
        listing.Rows.Add("pt")
        Dim listInfo = ds.Tables.Add("LISTINFO")
        listInfo.Columns.Add("LISTPKEY", GetType(String))
        listInfo.Columns.Add("LISTDEF", GetType(Object))
        listInfo.Rows.Add("L1", DBNull.Value)
        ds.AcceptChanges()
        Dim doc = LoadListing(listing)
        Assert.Null(doc.ListDefinitions("L1"))
        Assert.Equal(1, doc.MainTable.Rows.Count)
    End Sub

    ' An edit whose transaction cannot be opened because the opening throws is reported through TransactionFailedEvent.
    <Fact>
    Public Sub AnEditWhoseTransactionThrowsRaisesTransactionFailed()
        Dim ds As New DataSet()
        Dim listing = ds.Tables.Add("LISTING")
        listing.Columns.Add("PKEY", GetType(String))
        listing.Columns.Add("BEZ", GetType(String))
        listing.Rows.Add("pt", "old")
        ds.AcceptChanges()
        listing.Rows(0)("BEZ") = "new"
        Dim doc = LoadListing(listing)
        Dim table = DirectCast(doc.MainTable, PO7DataClassLibrary.Runtime.ListHelper.ModelTable)
        Dim row = DirectCast(table.Rows(0), PO7DataClassLibrary.Runtime.ListHelper.ModelRow)
        AddHandler table.BeginTransaction, Sub(t, e) Throw New InvalidOperationException("server down")
        Dim failedKey As String = "none"
        AddHandler row.TransactionFailedEvent, Sub(s, e) failedKey = e.PKey
        Assert.Equal(System.Data.DataRowState.Modified, row.RowState)
        row.CellValueChanged(row, "BEZ", "old", "new", False)
        Assert.Equal("pt", failedKey)
    End Sub

End Class
