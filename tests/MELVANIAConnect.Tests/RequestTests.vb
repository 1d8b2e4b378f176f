Imports MELVANIA.Connect.Requests
Imports Xunit

Public Class RequestTests

    Private Shared Function FilterValues(ds As DataSet, filter As String) As String
        Return ds.Tables("FILTER").Select("FILTER = '" & filter & "'").Single()("VALUESXMLNODE").ToString()
    End Function

    <Fact>
    Public Sub APersonSearchBecomesTheServersFilterTable()
        Dim request = SearchRequestFactory.Create("p")
        request.FilterText = "Mei"

        Dim ds = request.ToDataSet()

        Assert.Equal("P6.ADRS", request.Context)
        Assert.Equal("<VALUE>50</VALUE>", FilterValues(ds, "NONE.MAXROWCOUNT"))
        Assert.Equal("<VALUE>SATZTYP ='H'</VALUE>", FilterValues(ds, "NONE.SQL"))
        Assert.Equal("<Value>Mei</Value><SEARCHOPTION>0</SEARCHOPTION><STARTINDEX>0</STARTINDEX><MAXCOUNT>50</MAXCOUNT>",
                     FilterValues(ds, "NONE.SEARCHAUTOSUGGESTATTACHMENT"))
        Assert.Equal("SRCH000P6.ADRS", ds.Tables("FILTER").ExtendedProperties("ListKey"))
    End Sub

    <Fact>
    Public Sub OnlyTheFourAssignmentKeysMakeASearch()
        Assert.Equal("P6.DOVE", SearchRequestFactory.Create("D").Context)
        Assert.Equal("SATZTYP IN ('V','A')", SearchRequestFactory.Create("v").FilterSql)
        Assert.Throws(Of NotSupportedException)(Function() SearchRequestFactory.Create("X"))
        Assert.Throws(Of ArgumentNullException)(Function() SearchRequestFactory.Create(""))
    End Sub

    <Fact>
    Public Sub AListRequestNamesItsListByModeNumberAndContext()
        Dim ds = RequestFactory.CreateListRequest("P6.AKTE", "Q", 7).ToDataSet()

        Assert.Equal("Q007P6.AKTE", ds.Tables("FILTER").ExtendedProperties("ListKey"))
        Assert.Equal("<VALUE>0</VALUE>", FilterValues(ds, "NONE.MAXROWCOUNT"))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() RequestFactory.CreateListRequest("P6.AKTE", "Q", -1))
    End Sub

    <Fact>
    Public Sub AnItemsRequestAsksForItsKeys()
        Dim ds = New ItemsRequest("P6.AKTE", {"A1", "A2"}).ToDataSet()

        Dim keys = FilterValues(ds, "NONE.PKEYS")
        Assert.Contains("A1", keys)
        Assert.Contains("A2", keys)
    End Sub

    <Fact>
    Public Sub ACopiedSearchKeepsItsLimit()
        Dim request = New SearchRequest("P6.AKTE", "Mei") With {.Limit = 200}

        Assert.Equal(200, request.Copy().Limit)
        Assert.Equal(200, New SearchRequest(request).Limit)
    End Sub

End Class
