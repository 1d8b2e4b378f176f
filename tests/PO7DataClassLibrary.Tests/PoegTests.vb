Imports System.Data
Imports Xunit

Public Class PoegTests

    ' A new document link (no stored value yet) gets an empty directory and path.
    <Fact>
    Public Sub NewDocumentLink_GetsEmptyDirectoryAndPath()
        Dim ds As New DataSet("P6.POEG")
        ds.Tables.Add("POEG").Columns.Add("PKEY", GetType(String))
        Child(ds, ds.Tables("POEG"), "VERBDOKBER", "VALUEDB")
        ds.Tables("POEG").Rows.Add("P1")
        ds.AcceptChanges()

        Dim doc As New PO7DataClassLibrary.P6.POEG.POEGDocument()
        doc.Load(ds)
        doc.WaitUntilLoaded()
        Dim row = DirectCast(doc.MainView.MainRow.DetailView("POEG_VERBDOKBER").AddNew(), PO7DataClassLibrary.P6.POEG.VERBDOKBERView.VERBDOKBERRowView)
        Assert.Equal("", row.Verzeichnis)
        Assert.Equal("", row.Path)
    End Sub

End Class
