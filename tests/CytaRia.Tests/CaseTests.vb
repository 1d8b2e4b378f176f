Imports CytaRia.P6
Imports CytaRia.P6.Akte
Imports Xunit

Public Class CaseTests

    Private Shared Function AddSubTable(ds As DataSet, name As String, ParamArray valueColumns As String()) As DataTable
        Dim table = ds.Tables.Add(name)
        table.Columns.Add("PKEY", GetType(String))
        table.Columns.Add("REFPKEY", GetType(String))
        table.Columns.Add("IDX", GetType(Integer))
        For Each c In valueColumns
            table.Columns.Add(c, GetType(String))
        Next
        Return table
    End Function

    Private Shared Function CaseSet() As DataSet
        Dim ds As New DataSet()
        Dim akte = ds.Tables.Add("AKTE")
        akte.Columns.Add("PKEY", GetType(String))
        akte.Columns.Add("STATUSAKTDAT", GetType(Date))
        akte.Columns.Add("STATUSSACHDAT", GetType(Date))
        akte.Columns.Add("BETEILNMAN", GetType(String))
        akte.Columns.Add("ANTFAKMAN", GetType(String))
        akte.Rows.Add("P-4711".PadRight(20) & "01", New Date(2021, 3, 1), New Date(2021, 4, 1), "-1", Nothing)
        AddSubTable(ds, "STATUSAKT", "VALUEDB").Rows.Add("S1", "P-4711", 0, "A")
        AddSubTable(ds, "STATUSSACH", "VALUEDB").Rows.Add("S2", "P-4711", 0, "E")
        AddSubTable(ds, "AKTEST04").Rows.Add("B1", "P-4711", 0)
        AddSubTable(ds, "K067ID", "VALUEDB").Rows.Add("K1", "B1", 0, "MUE")
        AddSubTable(ds, "BEAROLLENID", "VALUEDB").Rows.Add("R1", "B1", 0, "SB")
        AddSubTable(ds, "AKTEST24", "C01TEXTEVALUE").Rows.Add("T1", "P-4711", 0, "Schraube")
        AddSubTable(ds, "C01TEXTEID", "VALUEDB").Rows.Add("C1", "T1", 0, "TIT")
        For Each name In {"ERFVIELZW1ID", "ERFVIELZW2ID", "ERFVIELZW3ID"}
            AddSubTable(ds, name, "VALUEDB")
        Next
        ds.AcceptChanges()
        Return ds
    End Function

    <Fact>
    Public Sub CaseDataProvider_LoadsTheCase()
        Dim provider As New CaseDataProvider(CaseSet(), Nothing)
        Assert.Equal("P-4711", provider.MainKey)
        Assert.Equal("01", provider.SubKey)
        Assert.Equal("A", provider.AdministrationStatus.Id)
        Assert.Equal(New Date(2021, 4, 1), provider.FilingStatus.Date)
        Assert.Equal("MUE", provider.PersonsInCharge.Single().K067ID)
        Assert.Equal("SB", provider.PersonsInCharge.Single().BEAROLLENID)
        Assert.Equal("Schraube", provider.BasicDataTexts.Single().Value)
        Assert.True(provider.InventorsShareManual)
        Assert.False(provider.InventorsShareFactorManual)
    End Sub

    <Fact>
    Public Sub CaseDataProvider_UpdateWritesListsAndStatusBack()
        Dim ds = CaseSet()
        Dim provider As New CaseDataProvider(ds, Nothing)
        provider.PersonsInCharge.Add(New CaseSubClasses.PersonInChargeAssignment() With {.K067ID = "HUB", .BEAROLLENID = "PA"})
        provider.BasicDataTexts(0).Value = "Mutter"
        provider.AdministrationStatus.Id = "B"
        provider.Update()

        Assert.Equal({"MUE", "HUB"}, ds.Tables("K067ID").Select("", "IDX").Select(Function(r) CStr(r("VALUEDB"))))
        Dim newPerson = ds.Tables("AKTEST04").Select("IDX = 1").Single()
        Assert.Equal(newPerson("PKEY"), ds.Tables("BEAROLLENID").Select("IDX = 1").Single()("REFPKEY"))
        Assert.Equal("Mutter", ds.Tables("AKTEST24").Rows(0)("C01TEXTEVALUE"))
        Assert.Equal("B", ds.Tables("STATUSAKT").Rows(0)("VALUEDB"))
    End Sub

    <Fact>
    Public Sub CaseDataProvider_ValidateWithoutDataProvider_ReportsIt()
        CytaRia.Common.CommonFunctions.DataProvider = Nothing
        Dim messages As New List(Of CytaRia.Common.Message)
        Dim provider As New CaseDataProvider(CaseSet(), Nothing)
        provider.Validate("P6.AKTE", "F1", messages)
        Assert.Equal("Provider not found.", messages.Single().Message)
        Assert.Equal(PatConstants.enumMessageType.Error, messages.Single().MessageType)
    End Sub

    <Fact>
    Public Sub P6Environment_XmlRoundTrip()
        Dim environment As New P6Environment() With {.Firm = "F1", .InLandSl = "DE", .UZLng = 12, .UZAenderbar = True, .SprSl = New List(Of String) From {"D", "E"}}
        environment.EZBRefKurs = True
        Dim copy = P6Environment.DeSerialize(environment.SerializedXMLString)
        Assert.Equal("F1", copy.Firm)
        Assert.Equal("DE", copy.InLandSl)
        Assert.Equal(12, copy.UZLng)
        Assert.True(copy.UZAenderbar)
        Assert.True(copy.EZBRefKurs)
        Assert.Equal({"D", "E"}, copy.SprSl)
        Assert.Null(copy.PersFktEl("01"))
    End Sub

End Class
