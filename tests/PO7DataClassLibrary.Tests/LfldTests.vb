Imports System.Data
Imports Xunit

Public Class LfldTests

    ' A field whose stored parameter text can't be read keeps that text when the document is saved.
    <Fact>
    Public Sub UnreadableParameters_AreKeptOnSave()
        Dim ds As New DataSet("PS.LFLD")
        Dim lfld = ds.Tables.Add("LFLD")
        lfld.Columns.Add("PKEY", GetType(String))
        lfld.Columns.Add("PARAMETERS", GetType(String))
        lfld.Rows.Add("L1", "<main><Item>")
        ds.AcceptChanges()

        Dim doc As New PO7DataClassLibrary.PS.LFLD.LFLDDocument()
        doc.Load(ds)
        doc.WaitUntilLoaded()
        Assert.Equal("<main><Item>", doc.ToDataSet().Tables("LFLD").Rows(0)("PARAMETERS"))
    End Sub

End Class
