Imports Xunit

''' <summary>The typed case accessor (BusinessLogic.P6.Entities.Akte) over a P6.AKTE document.</summary>
Public Class AkteEntityTests

    Private Shared Function AddChild(ds As DataSet, name As String, ParamArray valueColumns As String()) As DataTable
        Dim table = ds.Tables.Add(name)
        table.Columns.Add("PKEY", GetType(String))
        table.Columns.Add("REFPKEY", GetType(String))
        table.Columns.Add("IDX", GetType(Integer))
        For Each c In valueColumns
            table.Columns.Add(c, GetType(String))
        Next
        ds.Relations.Add("AKTE_" & name, ds.Tables("AKTE").Columns("PKEY"), table.Columns("REFPKEY")).Nested = True
        Return table
    End Function

    <Fact>
    Public Sub TypedAccessor_ReadsKeysAndChildValuesByIdAndPosition()
        Dim ds As New DataSet("P6.AKTE")
        ds.Tables.Add("AKTE").Columns.Add("PKEY", GetType(String))
        Dim pkey As String = "AB".PadRight(20) & "0001"
        ds.Tables("AKTE").Rows.Add(pkey)
        Dim texts = AddChild(ds, "C01TEXTEIDBER", "IDDB", "VALUEDB")
        texts.Rows.Add("T0", pkey, 0, "TIT", "Schraube")
        texts.Rows.Add("T1", pkey, 1, "STW", "Mutter")
        AddChild(ds, "FEGRU", "VALUEDB").Rows.Add("F0", pkey, 0, "7")
        ds.AcceptChanges()
        Dim doc As New PO7DataClassLibrary.P6.AKTE.AKTEDocument()
        doc.Load(ds)
        doc.WaitUntilLoaded()
        Dim row = DirectCast(doc.MainTable.Rows(0), PO7DataClassLibrary.P6.AKTE.AKTEView.AKTETable.AKTERow)

        Dim akte As New CytaRia.BusinessLogic.P6.Entities.Akte("F1", row, "P6.AKTE", Nothing)
        Assert.Equal("AB", akte.KyHaupt)
        Assert.Equal("", akte.KySub) ' the sub key is kept apart only in P6.AKTEWIDE
        Assert.Equal("Mutter", akte.C01TexteEl("STW"))
        Assert.Equal("Schraube", akte.C01TexteEl(0))
        Assert.Equal(1, akte.C01TexteEff)
        Assert.Equal({7}, akte.FeGru)
    End Sub

End Class
