Imports System.Data
Imports Xunit

Public Class AdrsTests

    <Fact>
    Public Sub Load_GivesTypedValuesAndToDataSet()
        Dim ds As New DataSet("P6.ADRS")
        Dim adrs = ds.Tables.Add("ADRS")
        adrs.Columns.Add("PKEY", GetType(String))
        adrs.Columns.Add("KRZNAME", GetType(String))
        adrs.Columns.Add("ORT", GetType(String))
        adrs.Rows.Add("A1", "MUSTER", "Berlin")
        ds.AcceptChanges()

        Dim doc As New PO7DataClassLibrary.P6.ADRS.ADRSDocument()
        doc.Load(ds)
        doc.WaitUntilLoaded()
        Dim row = DirectCast(doc.MainView.MainRow, PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.ADRSRowView)
        Assert.Equal("MUSTER", row.ADRS_KRZNAME)
        Assert.Equal("Berlin", row.ADRS_ORT)

        row.ADRS_ORT = "Hamburg"
        Assert.Equal("Hamburg", doc.ToDataSet().Tables("ADRS").Rows(0)("ORT"))
    End Sub

End Class
