Imports System.Globalization
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports PatConstants
Imports PatConstants.ContextSpecific
Imports Xunit

Public Class TableDefsTests

    Private Shared Function Filled() As TableDefs
        Dim ds As New TableDefs()
        ds.QUERY.AddQUERYRow("F1", DataContext.PS.dcCnst, "get", "T-1")
        ds.FILTER.AddFILTERRow("FILT1", "SYM", "<A>1</A>")
        ds.CLIENTINFO.AddCLIENTINFORow("LAN", "de")
        Return ds
    End Function

    <Fact>
    Public Sub TableDefs_HoldsAllTablesAndRoundTripsThroughXml()
        Dim ds = Filled()
        Assert.Equal(62, ds.Tables.Count)
        Dim sw As New StringWriter()
        ds.WriteXml(sw, XmlWriteMode.WriteSchema)
        Dim back As New TableDefs()
        back.ReadXml(New StringReader(sw.ToString()))
        Assert.Equal("T-1", back.QUERY(0).TRANSACTIONID)
        Assert.Equal("<A>1</A>", back.FILTER(0).VALUESXMLNODE)
        Assert.Equal("de", back.CLIENTINFO(0).VALUE)
    End Sub

    <Theory>
    <InlineData(SerializationFormat.Binary)>
    <InlineData(SerializationFormat.Xml)>
    Public Sub TableDefs_RoundTripsThroughBinaryFormatter(format As SerializationFormat)
        ' Binary rebuilds the typed tables from the stream; Xml rebuilds them from the schema.
        Dim ds = Filled()
        ds.RemotingFormat = format
        Dim ms As New MemoryStream()
        Dim bf As New BinaryFormatter()
        bf.Serialize(ms, ds)
        ms.Position = 0
        Dim back = DirectCast(bf.Deserialize(ms), TableDefs)
        Assert.Equal("F1", back.QUERY(0).FIRM)
        Assert.Equal("SYM", back.FILTER(0).SYMBOLNAME)
        ' The typed clone keeps its typed tables.
        Assert.IsType(Of TableDefs.FILTERDataTable)(DirectCast(back.Clone(), TableDefs).FILTER)
    End Sub
End Class

Public Class TableFactoryTests

    <Fact>
    Public Sub CreateTable_ByName()
        Dim table = TableFactory.CreateTable(CN_FILTER)
        Assert.IsType(Of TableDefs.FILTERDataTable)(table)
        Assert.True(table.Columns.Contains(CN_SYMBOLNAME))
        Assert.Null(TableFactory.CreateTable("NOSUCHTABLE"))
    End Sub

    <Fact>
    Public Sub AppendUserInfoTable_AddsOneUnchangedRow()
        Dim ds = TableFactory.AppendUserInfoTable(Nothing, Nothing, "WS1")
        Dim row = ds.Tables("USERINFO").Rows(0)
        Assert.Equal("", row(0))
        Assert.Equal("WS1", row(1))
        Assert.Null(ds.GetChanges())
    End Sub

    <Fact>
    Public Sub CreatePredefinedTable_DayKindByCulture()
        Dim de = TableFactory.CreatePredefinedTable("DAYKIND", New CultureInfo("de-DE"))
        Assert.Equal("DAYKIND", de.TableName)
        Assert.Equal(4, de.Rows.Count)
        Assert.Equal("Feiertag", de.Rows(3)(RuntimeTables.TabValues.csValue))
        Dim en = TableFactory.CreatePredefinedTable("DAYKIND", New CultureInfo("en-US"))
        Assert.Equal("Holiday", en.Rows(3)(RuntimeTables.TabValues.csValue))
        Assert.Null(TableFactory.CreatePredefinedTable("OTHER", CultureInfo.InvariantCulture))
    End Sub
End Class

Public Class ContextTests

    <Fact>
    Public Sub IsAdminContext_OnlyForCnst()
        Assert.True(DataContext.IsAdminContext("PS.CNST"))
        Assert.False(DataContext.IsAdminContext(DataContext.AdminCnstProfile))
        Assert.False(DataContext.IsAdminContext(Nothing))
    End Sub

    <Fact>
    Public Sub GetIconIndex_ByContextAndSubContext()
        Assert.Equal(42, DataContext.GetIconIndex(DataContext.PO.dcAkte))
        Assert.Equal(6, DataContext.GetIconIndex(DataContext.PW.dcFile, "PDF"))
        Assert.Equal(1, DataContext.GetIconIndex(DataContext.PW.dcFile))
        Assert.Equal(1, DataContext.GetIconIndex("XX.UNKNOWN"))
    End Sub
End Class

Public Class XmlParameterTests

    <Fact>
    Public Sub PKeys_RoundTripThroughXml()
        Dim xml = Filter.StaticFilters.PKeysToXml("A1", "b<&""2")
        Assert.Equal({"A1", "b<&""2"}, Filter.StaticFilters.XmlToPKeys(xml))
        Assert.Empty(Filter.StaticFilters.XmlToPKeys(Filter.StaticFilters.PKeysToXml()))
        Assert.Empty(Filter.StaticFilters.XmlToPKeys("not xml"))
    End Sub

    <Fact>
    Public Sub LfldParameters_ToDictionaryReadsWhatToStringWrites()
        Dim values = LFLD.Parameters.ToDictionary(LFLD.Parameters.ToString("X", "1", defaultValue:="0"))
        Assert.Equal("X", values("identifier"))
        Assert.Equal("1", values(LFLD.Parameters.csValue))
        Assert.Equal("0", values(LFLD.Parameters.csDefaultValue))
        Assert.False(values.ContainsKey(LFLD.Parameters.csHelpText))
        Assert.Equal(0, LFLD.Parameters.ToDictionary("<broken").Count)
    End Sub

    <Fact>
    Public Sub Cmis_JoinedProtocolNames()
        Assert.Equal("cmisJoinedAtom", PRTC.GetJoinedProtocolName("CmisAtom"))
        Assert.Equal("cmisJoined", PRTC.CMIS.Join.GetJoinedProtocolName(PRTC.csCMISJoined))
        Assert.Null(PRTC.GetJoinedProtocolName(Nothing))
        Assert.True(PRTC.CMIS.ContainsProtocol("cmisJoinedJson"))
        Assert.False(PRTC.CMIS.ContainsProtocol("cmisJoinedJson", False))
    End Sub
End Class
