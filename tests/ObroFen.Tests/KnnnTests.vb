Imports System.Data
Imports ObroFen.Data.KNNN
Imports Xunit

Public Class KnnnTests

    <Fact>
    Public Sub RequestBatch_BuildsSqlAndReadsResults()
        Dim rc = KNNNRequestCollectorFactory.CreateRequestCollector("F1", 7)
        Dim tableId = rc.AddTable("CUSTOMER", Nothing, "ACTIVE = 1", False,
                                  New FieldDefinition("ID"), New FieldDefinition("NAME"))
        Assert.True(tableId >= 0)
        Dim r1 = rc.AddRequest(tableId, "K1")
        Dim r2 = rc.AddRequest(tableId, "K2")
        Assert.NotEqual(r1, r2)
        rc.Seal()

        Dim sql = String.Join(vbLf, rc.GetUnionExpressions())
        ' Table and alias stay placeholders ({T:..}, {A:..}) for the database layer to fill.
        Assert.Contains("Select {A:CUSTOMER}.ID, {A:CUSTOMER}.NAME, 0", sql)
        Assert.Contains("From {T:CUSTOMER}", sql)
        Assert.Contains("Where (PKEY In ('K1', 'K2')) And (ACTIVE = 1)", sql)

        ' What the database answers: key, fields, and the table index last.
        Dim answer As New DataTable()
        answer.Columns.Add("ID", GetType(String))
        answer.Columns.Add("NAME", GetType(String))
        answer.Columns.Add("TI", GetType(Integer))
        answer.Rows.Add("K1", "Alice", 0)
        rc.Write(answer.CreateDataReader())

        Dim found = rc.ItemArray(tableId, "K1")
        Assert.NotNull(found)
        Assert.Contains("Alice", found.Select(Function(v) If(v, "").ToString()))
    End Sub

    <Fact>
    Public Sub Collectors_WithoutFirm_StreamOut()
        Dim all = ObroFen.Common.Enums.enumContentType.data Or ObroFen.Common.Enums.enumContentType.metadata
        Dim rc = RequestCollectorFactory.CreateRequestCollector(Nothing, Nothing)
        Dim id = rc.AddRequest("CUSTOMER", "K1")
        Dim copy = RequestCollectorFactory.CreateRequestCollector(Nothing, Nothing)
        copy.StreamIn(rc.StreamOut(all))
        Assert.Equal("K1", copy.GetRefId(id))

        Dim knnn = KNNNRequestCollectorFactory.CreateRequestCollector(Nothing, 7)
        Dim knnnCopy = KNNNRequestCollectorFactory.CreateRequestCollector(Nothing, 7)
        knnnCopy.StreamIn(knnn.StreamOut(all))
        Assert.NotEmpty(knnnCopy.StreamOut(all))
    End Sub

    <Fact>
    Public Sub Collector_StreamsRowsAndRefusesForeignTypes()
        Dim rc = KNNNRequestCollectorFactory.CreateRequestCollector("F1", 7)
        Dim tableId = rc.AddTable("CUSTOMER", Nothing, Nothing, False, New FieldDefinition("ID"), New FieldDefinition("NAME"))
        rc.AddRequest(tableId, "K1")
        rc.Seal()
        Dim answer As New DataTable()
        answer.Columns.Add("ID", GetType(String))
        answer.Columns.Add("NAME", GetType(String))
        answer.Columns.Add("TI", GetType(Integer))
        answer.Rows.Add("K1", "Alice", 0)
        rc.Write(answer.CreateDataReader())
        Dim copy = KNNNRequestCollectorFactory.CreateRequestCollector("F1", 7)
        copy.StreamIn(rc.StreamOut(ObroFen.Common.Enums.enumContentType.unrestricted))
        Assert.Contains("Alice", copy.ItemArray(tableId, "K1").Select(Function(v) If(v, "").ToString()))

        Dim trie As New ObroFen.Collections.Generic.Serialization.Trie(Of String, ObroFen.Common.Generic.ComparerFactory(Of String), Integer)()
        Assert.Throws(Of System.Runtime.Serialization.SerializationException)(Sub() trie.StreamIn(ForeignDataSection()))
    End Sub

    ''' <summary>A trie data section whose values hold a foreign type: content type, array length, object length, object.</summary>
    Friend Shared Function ForeignDataSection() As Byte()
        Using payload As New IO.MemoryStream(), data As New IO.MemoryStream()
            Call New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(payload, New Hashtable From {{"file", New IO.FileInfo("a.txt")}})
            For Each value As Integer In {CInt(ObroFen.Common.Enums.enumContentType.data), 1, CInt(payload.Length)}
                data.Write(BitConverter.GetBytes(value), 0, 4)
            Next
            payload.WriteTo(data)
            Return data.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub GetRequestId_GivesTheIdOfAddRequest()
        Dim rc = KNNNRequestCollectorFactory.CreateRequestCollector("F1", 7)
        Dim tableId = rc.AddTable("CUSTOMER", Nothing, Nothing, False, New FieldDefinition("ID"))
        Assert.Equal(rc.AddRequest(tableId, "K1"), rc.GetRequestId(tableId, "K1"))
    End Sub

End Class
