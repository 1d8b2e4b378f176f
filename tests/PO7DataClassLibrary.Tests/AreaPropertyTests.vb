Imports System.Data
Imports PO7DataClassLibrary.P6.K185
Imports Xunit

Public Class AreaPropertyTests

    <Fact>
    Public Sub K185_FilteredST01List_KeepsSelectedYearInDateOrder()
        Dim ds As New DataSet("P6.K185")
        Dim k185 = ds.Tables.Add("K185")
        k185.Columns.Add("PKEY", GetType(String))
        k185.Columns.Add("BEZEICHNUNG", GetType(String))
        Dim st01 = ds.Tables.Add("K185ST01")
        st01.Columns.Add("PKEY", GetType(String))
        st01.Columns.Add("REFPKEY", GetType(String))
        st01.Columns.Add("IDX", GetType(Integer))
        st01.Columns.Add("HOLIDAY", GetType(DateTime))
        st01.Columns.Add("NAME", GetType(String))
        ds.Relations.Add("K185_K185ST01", k185.Columns("PKEY"), st01.Columns("REFPKEY")).Nested = True
        k185.Rows.Add("DE", "Deutschland")
        st01.Rows.Add("H1", "DE", 0, #12/25/2024#, "Weihnachten")
        st01.Rows.Add("H2", "DE", 1, #1/1/2025#, "Neujahr")
        st01.Rows.Add("H3", "DE", 2, #5/1/2024#, "Tag der Arbeit")
        ds.AcceptChanges()

        Dim doc As New K185Document()
        doc.Load(ds)
        doc.WaitUntilLoaded()
        Dim row = DirectCast(doc.MainView.MainRow, K185View.K185RowView)
        row.SelectedYear = 2024

        Dim holidays = row.FilteredST01List
        Assert.Equal({"Tag der Arbeit", "Weihnachten"}, holidays.Select(Function(h) h.Description))
        Assert.Equal(#5/1/2024#, holidays(0).Day)
        row.SelectedYear = 2023
        Assert.Empty(row.FilteredST01List)
    End Sub

End Class
