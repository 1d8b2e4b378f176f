Imports ObroFen.Data
Imports Xunit

''' <summary>The document cache's lookup by firm, context and key, and universal documents of a JSON document.</summary>
Public Class CacheAndJsonSourceTests

    ' A lookup by firm, context and key renews the leases on its way; the context's entry holds its change listener.
    <Fact>
    Public Sub ACachedDocumentIsFoundByFirmContextAndKeyAgainAndAgain()
        Dim cache As New ObroFen.Data.Collections.ModelDocumentCache(TimeSpan.FromMinutes(5), 10)
        Dim doc As New OrderDocument()
        cache.Value("F1", "X.ORDER", "O1") = doc
        Assert.Same(doc, cache.Value("F1", "X.ORDER", "O1"))
        Assert.Same(doc, cache.Value("F1", "X.ORDER", "O1"))
        Assert.Null(cache.Value("F1", "X.ORDER", "O2"))
    End Sub

    ' A document written as JSON comes back as a universal document of its main table.
    <Fact>
    Public Sub AUniversalDocumentIsMadeFromAJsonDocument()
        Dim written As New OrderDocument()
        written.Load(LoadTests.OrderDataSet())
        written.WaitUntilLoaded()
        Dim source As New ObroFen.Data.DataSource.JSONProvider.Source(Newtonsoft.Json.Linq.JToken.Parse(written.ToJSON()))
        Dim doc As New ObroFen.Data.Specialized.Server.UniversalDocument(source, "ORDER")
        doc.WaitUntilLoaded()
        Dim row = DirectCast(Assert.Single(doc.MainTable.Rows), ModelRowBase)
        Assert.Equal("First", row("NAME"))
    End Sub

    ' A client document that does not load (its JSON has no such main table) gives up at its timeout on an STA thread, the program's UI thread.
    <Fact>
    Public Sub WaitUntilLoadedOnAnStaThreadEndsAtTheTimeout()
        Dim written As New OrderDocument()
        written.Load(LoadTests.OrderDataSet())
        written.WaitUntilLoaded()
        Dim source As New ObroFen.Data.DataSource.JSONProvider.Source(Newtonsoft.Json.Linq.JToken.Parse(written.ToJSON()))
        Dim loaded As Boolean? = Nothing
        Dim thread As New System.Threading.Thread(Sub() loaded = New ObroFen.Data.Specialized.UniversalDocument(source, "NOSUCH").WaitUntilLoaded(500)) With {.IsBackground = True}
        thread.SetApartmentState(System.Threading.ApartmentState.STA)
        thread.Start()
        Assert.True(thread.Join(10000))
        Assert.False(loaded)
    End Sub

End Class
