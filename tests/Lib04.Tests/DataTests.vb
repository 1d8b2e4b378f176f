Imports Lib04.Query
Imports Lib04.WordPress
Imports Xunit

Public Class DataTests

    <Fact>
    Public Sub Zip_CompressAndDecompress_RoundTrip()
        Dim text As String = String.Join(",", Enumerable.Repeat("Patent application äöü", 50))
        Dim packed As String = Lib04.Zip.Compress(text)
        Assert.True(packed.Length < text.Length)
        ' A gzip stream ends with the input length, so no padding may follow it.
        Dim raw As Byte() = System.Convert.FromBase64String(packed)
        Assert.Equal(System.Text.Encoding.UTF8.GetByteCount(text), BitConverter.ToInt32(raw, raw.Length - 4))
        Assert.Equal(text, Lib04.Zip.Decompress(packed))
    End Sub

    <Fact>
    Public Sub Zip_StreamRoundTrip()
        Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(New String("x"c, 10000))
        Dim zipped As IO.MemoryStream = Lib04.Zip.Zip(New IO.MemoryStream(bytes))
        Assert.Equal(bytes, Lib04.Zip.UnZip(zipped).ToArray())
    End Sub

    <Fact>
    Public Sub WordPressPost_SerializeRoundTrip()
        Dim post As New WordPressEntities.Post(WordPressEntities.enumPostType.ClientPost, "Letter", "Title", "Content",
                                              WordPressEntities.enumStatus.Draft, New Date(2026, 1, 2),
                                              New Dictionary(Of String, String) From {{"K", "V"}})
        Assert.StartsWith("C-", post.TelteRiaId)
        Dim copy = CType(WordPressEntities.Deserialize(post.Serialize()), WordPressEntities.Post)
        Assert.Equal(post.TelteRiaId, copy.TelteRiaId)
        Assert.Equal("Content", copy.Content)
        Assert.Equal(WordPressEntities.enumPostType.ClientPost, copy.PostType)
        Assert.Equal(New Date(2026, 1, 2), copy.ExpirationDate)
        Assert.Equal("V", copy.KeyReferences("K"))
    End Sub

    <Fact>
    Public Sub WordPressMediaItem_DeserializeTakesGivenIds()
        Dim media As New WordPressEntities.MediaItem("Logo", "cap", "desc", "logo.png", WordPressEntities.enumMediaType.image, "image/png",
                                                     New IO.MemoryStream(New Byte() {1, 2, 3}))
        Dim copy = CType(WordPressEntities.Deserialize(media.Serialize(), "M-NEW", "CLIENT1"), WordPressEntities.MediaItem)
        Assert.Equal("M-NEW", copy.TelteRiaId)
        Assert.Equal("CLIENT1", copy.ClientId)
        Assert.Equal("logo.png", copy.FileName)
        Assert.Equal(WordPressEntities.enumEntityType.media, WordPressEntities.GetEntityTypeFromTelteRiaId(media.TelteRiaId))
        Assert.Null(WordPressEntities.Deserialize(New IO.MemoryStream(New Byte() {1, 2, 3})))
    End Sub

    <Fact>
    Public Sub WordPressPost_SerializeRoundTripKeepsDataReferences()
        Dim data As New DataSet("Refs")
        data.Tables.Add("T").Columns.Add("C")
        data.Tables(0).Rows.Add("v")
        Dim post As New WordPressEntities.Post(WordPressEntities.enumPostType.Post, "Letter", "Title", "Content",
                                              WordPressEntities.enumStatus.Draft, Nothing, Nothing,
                                              New Dictionary(Of String, List(Of DataSet)) From {{"D", New List(Of DataSet) From {data}}})
        Dim copy = CType(WordPressEntities.Deserialize(post.Serialize()), WordPressEntities.Post)
        Assert.Equal("v", copy.DataReferences("D").Single().Tables("T").Rows(0)("C"))

        ' A data set in binary format carries its extended properties as objects; a foreign one is refused.
        data.RemotingFormat = SerializationFormat.Binary
        data.ExtendedProperties("Note") = "text"
        copy = CType(WordPressEntities.Deserialize(post.Serialize()), WordPressEntities.Post)
        Assert.Equal("text", copy.DataReferences("D").Single().ExtendedProperties("Note"))
        data.ExtendedProperties("Note") = New IO.FileInfo("note.txt")
        Assert.Null(WordPressEntities.Deserialize(post.Serialize()))
    End Sub

    <Fact>
    Public Sub WordPressMediaItem_SerializesAFileStream()
        Dim path As String = IO.Path.GetTempFileName()
        Try
            IO.File.WriteAllBytes(path, New Byte() {1, 2, 3})
            Using media As New WordPressEntities.MediaItem("Logo", "cap", "desc", "logo.png", WordPressEntities.enumMediaType.image, "image/png",
                                                           IO.File.OpenRead(path))
                Dim copy = CType(WordPressEntities.Deserialize(media.Serialize()), WordPressEntities.MediaItem)
                Dim bytes As New IO.MemoryStream
                copy.Content.CopyTo(bytes)
                Assert.Equal(New Byte() {1, 2, 3}, bytes.ToArray())
            End Using
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub QueryDescriptor_CarriesTheFilterItems()
        Dim items = FilterItemDescriptor.CreateFilterItems({"NONE.PKEYEXACT", "DOC.DATE"}, Nothing, {"4711", "<FROM>1</FROM><TO>9</TO>"}, 0, 50)
        Dim qd As New QueryDescriptor("F1", "P6.AKTE", items, "A and B", True, "LIST1", "{T:P6.AKTE}", Nothing, Nothing, False)
        Assert.Equal({"NONE.STARTROW", "NONE.MAXROWCOUNT", "NONE.PKEYEXACT", "DOC.DATE"}, qd.FilterItems.Select(Function(i) i.FiltPKey).ToArray())
        Assert.Equal({"X", "Y", "A", "B"}, qd.FilterItems.Select(Function(i) i.SymbolName).ToArray())
        Assert.Equal("9", qd.FilterItems(3).Parameters("TO"))
        Assert.Equal("LIST1", qd.ListPKey)
        Assert.Empty(qd.ListItems)

        ' The descriptor travels serialized (DataProtector.Deflate, DetailListDescriptor).
        Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim ms As New IO.MemoryStream
        formatter.Serialize(ms, New DetailListDescriptor(qd, "KEY", "REFKEY"))
        ms.Position = 0
        Dim copy = CType(formatter.Deserialize(ms), DetailListDescriptor)
        Assert.Equal("P6.AKTE", copy.Query.Context)
        Assert.Equal("4711", copy.Query.FilterItems(2).Parameters("VALUE"))
    End Sub

    <Fact>
    Public Sub ImportExport_DataRowXmlRoundTrip()
        Dim ds As New DataSet("DOC")
        Dim dt = ds.Tables.Add("AKTE")
        dt.Columns.Add("PKEY")
        dt.Columns.Add("BEZEICHNUNG")
        dt.Rows.Add("4711", "Patent file")
        ds.AcceptChanges()

        Dim node As Xml.XmlNode = Evrenex.Data.ImportExport.GetXmlFromDocument("P6.AKTE", dt.Rows(0))
        Assert.Equal("Patent file", node.Attributes("Caption").Value)

        Dim context As String = Nothing, pkey As String = Nothing
        Dim row As DataRow = Evrenex.Data.ImportExport.GetDocumentFromXmlString(node.OuterXml, context, pkey)
        Assert.Equal("P6.AKTE", context)
        Assert.Equal("4711", pkey)
        Assert.Equal("Patent file", row("BEZEICHNUNG"))
        Assert.Equal(DataRowState.Added, row.RowState)
    End Sub

    <Fact>
    Public Sub ImportExport_ReadsBinaryDataSetsButNoForeignTypes()
        Dim ds As New DataSet("DOC") With {.RemotingFormat = SerializationFormat.Binary}
        Dim dt = ds.Tables.Add("AKTE")
        dt.Columns.Add("PKEY")
        dt.Rows.Add("4711")
        ds.ExtendedProperties("Note") = "text"
        Dim row = Evrenex.Data.ImportExport.GetDocumentFromXmlString(Evrenex.Data.ImportExport.GetXmlFromDocument("P6.AKTE", dt.Rows(0)).OuterXml, Nothing, Nothing)
        Assert.Equal("text", row.Table.DataSet.ExtendedProperties("Note"))

        ds.ExtendedProperties("Note") = New IO.FileInfo("note.txt")
        Dim xml = Evrenex.Data.ImportExport.GetXmlFromDocument("P6.AKTE", dt.Rows(0)).OuterXml
        Assert.Throws(Of System.Runtime.Serialization.SerializationException)(Sub() Evrenex.Data.ImportExport.GetDocumentFromXmlString(xml, Nothing, Nothing))
    End Sub

    <Fact>
    Public Sub Converter_RowWithoutChildRowsInASingleRowRelation()
        Dim ds As New DataSet
        Dim parent As DataTable = ds.Tables.Add("AKTE")
        parent.Columns.Add("PKEY", GetType(String))
        Dim child As DataTable = ds.Tables.Add("AKTE_DATA")
        child.Columns.Add("REFPKEY", GetType(String))
        child.ExtendedProperties("enumTableKind") = "fiNoBer"
        ds.Relations.Add(parent.Columns("PKEY"), child.Columns("REFPKEY"))
        parent.Rows.Add("A1")
        Dim values = Evrenex.Data.Converter.RowToDictionary(parent.Rows(0), False)
        Assert.Equal("A1", values("PKEY"))
        Assert.Null(values("AKTE_DATA"))
    End Sub

    <Fact>
    Public Sub AccessDenied_CombinesTableRowAndColumnConstraints()
        Dim dt As New DataTable
        dt.Columns.Add("NAME")
        dt.Columns.Add("¶", GetType(Integer))
        dt.Columns.Add("¶NAME", GetType(Integer))
        dt.ExtendedProperties("¶") = "MELRIDOR_READ"
        dt.Rows.Add("a", DBNull.Value, 2)
        dt.Rows.Add("b", 2, DBNull.Value)
        Dim view As New DataView(dt)
        Dim read = PatConstants.enumConstraints.MELRIDOR_READ, write = PatConstants.enumConstraints.MELRIDOR_WRITE
        Assert.True(Lib04.Data.CommonFunctions.AccessDenied(view, 0, Nothing, read))
        Assert.False(Lib04.Data.CommonFunctions.AccessDenied(view, 0, Nothing, write))
        Assert.True(Lib04.Data.CommonFunctions.AccessDenied(view, 0, "NAME", write))
        Assert.True(Lib04.Data.CommonFunctions.AccessDenied(view, 1, Nothing, write))
        Assert.False(Lib04.Data.CommonFunctions.AccessDenied(view, 5, "NAME", write))
    End Sub

    <Fact>
    Public Sub CommonFunctions_NVLAndParameterStrings()
        Dim dt As New DataTable
        dt.Columns.Add("A", GetType(Integer))
        dt.Columns.Add("B")
        dt.Rows.Add(DBNull.Value, "7")
        Dim row = dt.Rows(0)
        Assert.Equal(-1, Lib04.Common.CommonFunctions.NVL(row, "A", -1))
        Assert.Equal(7, Lib04.Common.CommonFunctions.NVL(row, "B", 0))
        Assert.Equal("x", Lib04.Common.CommonFunctions.NVL(row, "MISSING", "x"))
        Dim view As New DataView(dt)
        Assert.Equal("7", Lib04.Common.CommonFunctions.NVL(view(0), dt.Columns("B"), Nothing))
        Assert.Equal(0, Lib04.Common.CommonFunctions.GetDefaultInsteadOfDbNull(GetType(Integer)))

        Dim parameters As New Dictionary(Of String, Object) From {{"a;b", "x=y"}, {"n", 5}, {"empty", Nothing}}
        Dim back = Lib04.Common.CommonFunctions.StringToDictionary(Lib04.Common.CommonFunctions.DictionaryToString(parameters))
        Assert.Equal("x=y", back("a;b"))
        Assert.Equal("5", back("n"))
        Assert.Null(back("empty"))
        Assert.Equal(32, Lib04.Common.CommonFunctions.GenerateHash32Id("bucket").Length)
        Dim x As Byte() = {1, 2}, y As Byte() = {1, 2}, z As Byte() = {1, 3}
        Assert.True(Lib04.Common.CommonFunctions.CommonFunctions.Equals(x, y))
        Assert.True(Lib04.Common.CommonFunctions.CommonFunctions.memcmp(x, z) < 0)
    End Sub

    <Fact>
    Public Sub BestFitSelector_PrefersTheEarlierValue()
        Dim dt As New DataTable
        dt.Columns.Add("LANG")
        dt.Columns.Add("TEXT")
        dt.Rows.Add("%", "any")
        dt.Rows.Add("EN", "english")
        dt.Rows.Add("DE", "german")
        Dim best = Lib04.Common.BestFitSelector.Select(dt, Lib04.Common.BestFitSelector.CreateDescriptor("LANG", "DE", "EN", "%"))
        Assert.Equal("german", best("TEXT"))
        best = Lib04.Common.BestFitSelector.Select(dt, Lib04.Common.BestFitSelector.CreateDescriptor("LANG", "FR", "%"))
        Assert.Equal("any", best("TEXT"))
    End Sub

End Class
