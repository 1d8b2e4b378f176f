Imports System.Globalization
Imports PatConstants
Imports Xunit

Public Class RequestBuilderTests

    <Fact>
    Public Sub ClientRequestIsReadBackOnTheServerSide()
        Dim client As New ReqRes(New CultureInfo("de-DE"), "LAN1", "WS7")
        Dim params As DataSet = Nothing
        Assert.Equal(0, client.Request.AddQuery("F1", "P6.AKTE", "PS.QERY", "T-1", params))
        DataFacadeRequest.AddServerParam(params, "maxRows", GetType(Integer), 50)
        DataFacadeRequest.AddFilterInfo(params, "AKTE.TITLE", "S0", "Halbleiter", True)

        Dim sent = client.Request.Result(enumDataRepresentationMode.Default)

        Dim server As New ReqRes(sent)
        Assert.Equal("F1", server.Request.Firm(0))
        Assert.Equal("P6.AKTE", server.Request.Context(0))
        Assert.Equal("PS.QERY", server.Request.Method(0))
        Assert.Equal("de-DE", server.CultureInfo.Name)
        Assert.True(server.FilterInfoExists(0))
        Dim query = server.Request.Query(0)
        Assert.Equal(50, query.Tables(CN_PARAMS).Rows(0)("maxRows"))
        Assert.Equal("S0", query.Tables(CN_FILTER).Rows(0)(CN_SYMBOLNAME))
        Assert.Contains("Halbleiter", CStr(query.Tables(CN_FILTER).Rows(0)(CN_VALUESXMLNODE)))
    End Sub

    <Fact>
    Public Sub ServerParamKeepsOneRowAndItsType()
        Dim ds As DataSet = Nothing
        DataFacadeRequest.AddServerParam(ds, "targetContext", GetType(String), "P6.DOVE")
        DataFacadeRequest.AddServerParam(ds, "targetContext", GetType(String), "PO.XDOC")

        Dim dt = ds.Tables(CN_PARAMS)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("PO.XDOC", dt.Rows(0)("targetContext"))
        Assert.ThrowsAny(Of Exception)(Sub() DataFacadeRequest.AddServerParam(ds, "targetContext", GetType(Integer), 1))
    End Sub

    <Fact>
    Public Sub AddQueryNeedsAWritableRequest()
        Dim server As New ReqRes(New CultureInfo("en"), New DataSet())
        Assert.Null(server.Request)
        Assert.Null(server.PkeyBezFilter)
        Dim readOnlyRequest As New ReqRes(New ReqRes(New CultureInfo("en"), "L", "W").Request.Result(enumDataRepresentationMode.Default))
        Assert.Equal(-1, readOnlyRequest.Request.AddQuery("F1", "P6.AKTE", "PS.QERY", "T", Nothing))
    End Sub

    <Fact>
    Public Sub DateColumnValueFindsItsRowInAFilter()
        Dim dt As New DataTable("AKTE")
        dt.Columns.Add("DATUM", GetType(DateTime))
        dt.Rows.Add(New DateTime(2020, 1, 2, 3, 4, 5))
        Dim other = dt.Rows.Add(New DateTime(2021, 6, 7, 8, 9, 10))

        Dim found = dt.Select("DATUM = " & DataFacade.ColValueForFilterExpression(other, dt.Columns("DATUM")))

        Assert.Same(other, Assert.Single(found))
    End Sub

End Class
