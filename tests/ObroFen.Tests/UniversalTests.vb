Imports System.Data
Imports ObroFen.Data
Imports Xunit

Public Class UniversalTests

    <Fact>
    Public Sub UniversalDocument_BuildsModelFromDataSetSchema()
        Dim doc As New ObroFen.Data.Specialized.Server.UniversalDocument(LoadTests.OrderDataSet(), "ORDER")
        doc.WaitUntilLoaded()
        Dim main = doc.MainTable
        Assert.NotNull(main)
        Assert.Equal(1, main.Rows.Count)
        Dim row = DirectCast(main.Rows(0), ModelRowBase)
        Assert.Equal("First", row("NAME"))
        Assert.Equal(3, CInt(row("QTY")))
    End Sub

End Class
