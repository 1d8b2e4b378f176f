Imports Xunit

''' <summary>The Connector's extended text mining (the server's pattern search) against the PatWinService stand-in.</summary>
<Collection("PatWinService")>
Public Class PatternSearchTests

    Private ReadOnly _server As ServerFixture

    Public Sub New(server As ServerFixture)
        _server = server
    End Sub

    <Fact>
    Public Async Function ExtendedTextMiningFindsARecordByAPatternAndNotByAnother() As Task
        Using connector = _server.Connected()
            Dim record = connector.NewDocument("P6.K000")
            record.Data.MainTable.Rows(0)("PKEY") = "PS1"
            record.Data.MainTable.Rows(0)("BEZ") = "Verbesserte Solarzelle"
            connector.CreateDocument(record, String.Empty)

            Dim result = Assert.Single(Await connector.GetExtendedTextMiningResultsAsync(New Requests.MiningRequest With {.Context = "P6.K000", .Text = "solar*e"}))

            Assert.Equal("PS1", result.Key)
            ' Where the pattern is found: "Solarzelle" in the record's text.
            Dim position = Assert.Single(result.MiningPositions)
            Assert.Equal({12, 10}, {position.Start, position.Length})
            Assert.Empty(connector.GetExtendedTextMiningResults(New Requests.MiningRequest With {.Context = "P6.K000", .Text = "wind*rad"}))
        End Using
    End Function

End Class
