Imports System.Data
Imports Xunit

Public Class BiblTests

    ' The I565 data set copies a table reached through two relations once, and links every column of a two-column key.
    <Fact>
    Public Sub I565DS_CopiesATableReachedTwiceOnceAndLinksTheWholeKey()
        Dim ds As New DataSet()
        Dim a = ds.Tables.Add("A")
        a.Columns.Add("K1")
        a.Columns.Add("K2")
        Dim b = ds.Tables.Add("B")
        b.Columns.Add("R1")
        b.Columns.Add("R2")
        ds.Relations.Add("A_B", {a.Columns("K1"), a.Columns("K2")}, {b.Columns("R1"), b.Columns("R2")})
        ds.Relations.Add("A_B2", a.Columns("K2"), b.Columns("R2"), False)
        a.Rows.Add("1", "1")
        a.Rows.Add("1", "2")
        b.Rows.Add("1", "2")

        Dim import As New PO7DataClassLibrary.PI.BIBLIMP.BIBLIMPDocument()
        import.CreateI565DS(a)
        Dim bibl As New PO7DataClassLibrary.PI.BIBL.BIBLDocument()
        bibl.CreateI565DS(a)
        For Each i565 In {import.I565DS, bibl.I565DS}
            Assert.Equal(2, i565.Tables.Count)
            Assert.Equal(2, i565.Relations("A_B").ChildColumns.Length)
            Assert.Single(i565.Tables("A").Rows(1).GetChildRows("A_B"))
        Next
    End Sub

End Class
