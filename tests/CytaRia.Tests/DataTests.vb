Imports CytaRia.Data
Imports CytaRia.P6.Frst
Imports Xunit

Public Class DataTests

    Private Shared Function DueDateSet() As DataSet
        Dim ds As New DataSet()
        Dim frst = ds.Tables.Add("FRST")
        For Each c In {"PKEY", "BEA1", "BEA2", "BEA3", "BEA4", "TERSTA", "KW", "ANLASS", "TERTYP", "UZ", "LANDSL", "STIWO", "BEZPRSID", "BEZPRS", "BEZPRSNR", "AMTAZID", "AMTAZ", "VNRE", "BETEKE", "C01FELD"}
            frst.Columns.Add(c, GetType(String))
        Next
        frst.Columns.Add("TERMIN", GetType(Date))
        frst.Columns.Add("TERBIS", GetType(Date))
        For Each c In {"ETID", "SERIE", "SERWDY", "SERDAY", "SERMON", "SERKEINFEIERTAG"}
            frst.Columns.Add(c, GetType(Integer))
        Next
        frst.PrimaryKey = {frst.Columns("PKEY")}
        Dim row = frst.NewRow()
        row("PKEY") = "FR1"
        row("BEA1") = "AB" : row("BEA2") = "CD" : row("BEA3") = "" : row("BEA4") = ""
        row("TERSTA") = "O" : row("TERMIN") = New Date(2021, 3, 31) : row("ANLASS") = "Prüfungsantrag"
        row("UZ") = "P-4711" : row("LANDSL") = "DE" : row("ETID") = 2 : row("TERBIS") = New Date(2021, 4, 30)
        row("SERIE") = 0 : row("SERWDY") = 0 : row("SERDAY") = 0 : row("SERMON") = 0 : row("SERKEINFEIERTAG") = 0
        frst.Rows.Add(row)
        Dim fegru = ds.Tables.Add("FEGRU")
        fegru.Columns.Add("PKEY", GetType(String))
        fegru.Columns.Add("REFPKEY", GetType(String))
        fegru.Columns.Add("IDX", GetType(Integer))
        fegru.Columns.Add("VALUEDB", GetType(String))
        fegru.Rows.Add("FG1", "FR1", 0, "G1")
        fegru.Rows.Add("FG2", "FR1", 1, "G2")
        ds.Relations.Add("FRST_FEGRU", frst.Columns("PKEY"), fegru.Columns("REFPKEY")).Nested = True
        ds.AcceptChanges()
        Return ds
    End Function

    Private Shared Function NewDataAccessManager(ds As DataSet, context As String, mainTable As String, pKey As String) As DataAccessManager
        Dim dcm As New DataContextManager(Nothing, context, mainTable)
        dcm.DataAccessManager("F1", pKey, "", True) = ds
        Return dcm.DataAccessManager(pKey)
    End Function

    <Fact>
    Public Sub DataAccessManager_ReadsAndWritesTheCurrentRow()
        Dim dam = NewDataAccessManager(DueDateSet(), "P6.FRST", "FRST", "FR1")
        Assert.Equal("AB", dam.Value("FRST", "BEA1"))
        Assert.Equal("O", dam.Value("TERSTA"))
        dam.Value("FRST", "UZ") = "P-0815"
        Assert.Equal("P-0815", dam.Content.Tables("FRST").Rows(0)("UZ"))
        Assert.Equal(2, dam.Count("FEGRU"))
    End Sub

    <Fact>
    Public Sub DataContextManager_CurrentIsFoundThroughTheEventBus()
        Dim dcm As New DataContextManager(Nothing, "P6.FRST", "FRST")
        dcm.DataAccessManager("F1", "FR1", "", True) = DueDateSet()
        Dim dam = dcm.DataAccessManager("FR1")
        Assert.Same(dam, dcm.Current)
        Assert.Same(dam, dcm.DataAccessManager(dam.UId))
        Assert.Equal("FR1", dcm.CurrentPKey)
        dcm.Current = Nothing
        Assert.Null(dcm.Current)
    End Sub

    <Fact>
    Public Sub DataAccessManager_RowFilterSelectsTheRow()
        Dim dam = NewDataAccessManager(DueDateSet(), "P6.FRST", "FRST", "FR1")
        Dim filter As New Dictionary(Of String, String) From {{"FEGRU", "VALUEDB = 'G2'"}}
        Assert.Equal("G2", dam.Value("FEGRU", "VALUEDB", rowFilters:=filter))
        dam.Value("FEGRU", "VALUEDB", rowFilters:=filter) = "G3"
        Assert.Equal({"G1", "G3"}, dam.GetListFromSubTable(Of String)("FEGRU", "VALUEDB"))
    End Sub

    <Fact>
    Public Sub DueDateDataProvider_LoadsAndUpdates()
        Dim ds = DueDateSet()
        Dim provider As New DueDateDataProvider(NewDataAccessManager(ds, "P6.FRST", "FRST", "FR1"))
        Assert.Equal({"AB", "CD", "", ""}, provider.PersonsInCharge)
        Assert.Equal(New Date(2021, 3, 31), provider.DueDate)
        Assert.Equal("Prüfungsantrag", provider.Reason)
        Assert.Equal(2, provider.EndDateId)
        Assert.Equal({"G1", "G2"}, provider.FieldGroup)

        provider.PersonsInCharge(2) = "EF"
        provider.Reason = "Jahresgebühr"
        provider.DueDate = New Date(2021, 6, 30)
        provider.FieldGroup.Add("G3")
        provider.Update()
        Dim row = ds.Tables("FRST").Rows(0)
        Assert.Equal("EF", row("BEA3"))
        Assert.Equal("Jahresgebühr", row("ANLASS"))
        Assert.Equal(New Date(2021, 6, 30), row("TERMIN"))
        Dim groups = ds.Tables("FEGRU").Select("", "IDX")
        Assert.Equal({"G1", "G2", "G3"}, groups.Select(Function(r) CStr(r("VALUEDB"))))
        Assert.Equal("FR1", groups(2)("REFPKEY"))
    End Sub

    <Fact>
    Public Sub SetSubTable_FewerValuesThanAddedRows_KeepsOnlyTheValues()
        Dim ds = DueDateSet()
        Dim dam = NewDataAccessManager(ds, "P6.FRST", "FRST", "FR1")
        dam.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {New KeyValuePair(Of String, IEnumerable)("VALUEDB", {"G1", "G2", "G3", "G4"})}, "FEGRU")
        dam.SetSubTable(New List(Of KeyValuePair(Of String, IEnumerable)) From {New KeyValuePair(Of String, IEnumerable)("VALUEDB", {"G1"})}, "FEGRU")
        Assert.Equal({"G1"}, ds.Tables("FEGRU").Select("", "IDX").Select(Function(r) CStr(r("VALUEDB"))))
    End Sub

End Class
