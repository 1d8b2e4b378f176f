Imports System.Threading
Imports Xunit

''' <summary>The Connector's jobs against the PatWinService stand-in.</summary>
<Collection("PatWinService")>
Public Class ServerConnectorTests

    Private ReadOnly _server As ServerFixture

    Public Sub New(server As ServerFixture)
        _server = server
    End Sub

    Private Shared Function NewK000(connector As Connector, id As String, text As String) As MELVANIA.Data.IDataDocument
        Dim doc = connector.NewDocument("P6.K000")
        Dim table = doc.Data.MainTable
        table.Rows(0)("PKEY") = id
        table.Rows(0)("BEZ") = text
        Return doc
    End Function

    <Fact>
    Public Sub ConnectsAndDisconnectsAndRefusesWrongCredentials()
        Using connector = ConnectorFactory.CreateBySettings(_server.Data().ToConnectionSettings())
            connector.Connect()
            Assert.True(connector.Connection.IsLoggedIn())
            connector.Disconnect()
            Assert.Throws(Of InvalidOperationException)(Function() connector.Connection)
        End Using
        Using refused As New Connector(_server.Data("wrong"))
            Assert.Equal(PatConstants.enumReturnCode.AuthenticationFailed, Assert.Throws(Of ResponseException)(Sub() refused.Connect()).ReturnCode)
            Assert.Throws(Of InvalidOperationException)(Function() refused.Connection)
        End Using
    End Sub

    <Fact>
    Public Async Function TryConnectTellsWhetherTheDataLogsIn() As Task
        Assert.True(ConnectionDataValidation.TryConnect(_server.Data()))
        Assert.False(ConnectionDataValidation.TryConnect(_server.Data("wrong")))
        Using connector As New Connector(_server.Data())
            Assert.True(Await connector.TryConnectAsync(CancellationToken.None))
        End Using
    End Function

    <Fact>
    Public Async Function ThePublicSourceInformationTellsTheFirmsLanguages() As Task
        Dim info = Await New PublicSourceInformationFactory().CreateAsync("127.0.0.1", _server.Port, ServerFixture.Firm)
        Assert.Equal({"de", "en"}, info.CultureNames)
        Assert.False(info.IsRetypePasswordRecommended)
    End Function

    <Fact>
    Public Sub ARolledBackTransactionLeavesNoRecord()
        Using connector = _server.Connected()
            Dim id = "T" & Guid.NewGuid().ToString("N").Substring(0, 8)
            Dim tid = connector.BeginTransaction()
            connector.CreateDocument(NewK000(connector, id, "rolled back"), tid)
            Assert.True(connector.RollbackTransaction(tid))
            Assert.False(connector.ExistsDocument("P6.K000", id))
        End Using
    End Sub

    <Fact>
    Public Async Function DoQueryAnswersTheRecordsOfAContext() As Task
        Using connector = _server.Connected()
            Dim response = Await connector.DoQueryAsync(Requests.RequestFactory.CreateListRequest("P6.K000"))
            Connector.CheckServerResponse(response)
            Assert.Contains("pt", response.GetFirstDataOf("P6.K000").Tables("K000").AsEnumerable().Select(Function(r) CStr(r("PKEY"))))
        End Using
    End Function

    <Fact>
    Public Async Function TheCatalogueItemsAreListed() As Task
        Using connector = _server.Connected()
            Dim k015 = connector.NewDocument("P6.K015")
            k015.Data.MainTable.Rows(0)("PKEY") = "K1"
            connector.CreateDocument(k015, String.Empty)
            Assert.Equal({"K1"}, (Await connector.GetAllK015ItemsAsync()).Tables(0).AsEnumerable().Select(Function(r) CStr(r("PKEY"))))
            ' A catalogue without items answers an empty list.
            Assert.Empty((Await connector.GetAllK495ItemsAsync()).Tables("LISTING").Rows)
        End Using
    End Function

    <Fact>
    Public Async Function SearchFindsRecordsByTheirTextOrNone() As Task
        Using connector = _server.Connected()
            connector.CreateDocument(NewK000(connector, "S1", "Gebrauchsmuster"), String.Empty)
            Dim found = Await connector.SearchAsync("brauchs", "P6.K000", CancellationToken.None)
            Assert.Equal({"S1"}, found.Select(Function(r) r.Id))
            Assert.Equal("Gebrauchsmuster", found(0).Value)
            Assert.Empty(Await connector.SearchAsync("no such text", "P6.K000", CancellationToken.None))
        End Using
    End Function

    <Fact>
    Public Async Function TheDocumentsOfACaseAreListed() As Task
        Using connector = _server.Connected()
            For Each record In {({"D1", "CASE1"}), ({"D2", "CASE2"})}
                Dim dove = New DataSet().Tables.Add("DOVE")
                dove.Columns.Add("PKEY")
                dove.Columns.Add("UZ")
                Connector.CheckServerResponse(connector.Connection.CreateDocument("P6.DOVE", dove.Rows.Add(record), String.Empty, False, Nothing, Nothing))
            Next
            Assert.Equal({"D1"}, (Await connector.GetDoveItemsByCaseAsync("CASE1")).Tables(0).AsEnumerable().Select(Function(r) CStr(r("PKEY"))))
            Assert.Equal({"D2"}, connector.GetDoveItemsByCase("CASE2").Tables(0).AsEnumerable().Select(Function(r) CStr(r("PKEY"))))
        End Using
    End Function

    <Fact>
    Public Sub ARecordIsReadUpdatedAndFound()
        Using connector = _server.Connected()
            Dim id = "U" & Guid.NewGuid().ToString("N").Substring(0, 8)
            connector.CreateDocument(NewK000(connector, id, "before"), String.Empty)
            Dim doc = connector.GetDataDocument("P6.K000", id, String.Empty)
            doc.Data.MainRow("BEZ") = "after"
            connector.UpdateDocument(doc, String.Empty)
            Assert.Equal("after", CStr(connector.GetDocument("P6.K000", id).Tables("K000").Rows(0)("BEZ")))
            Assert.True(connector.ExistsDocument("P6.K000", id))
            Assert.False(connector.ExistsDocument("P6.K000", "none"))
        End Using
    End Sub

    <Fact>
    Public Sub ANewRecordIsCreatedAndDeleted()
        Using connector = _server.Connected()
            Dim id = "N" & Guid.NewGuid().ToString("N").Substring(0, 8)
            Dim created = connector.CreateDocument(NewK000(connector, id, "new"), String.Empty)
            Assert.Equal(id, created.Id)
            Assert.True(connector.ExistsDocument(created))
            connector.DeleteDocument(created)
            Assert.Equal("", created.Id)
            Assert.False(connector.ExistsDocument("P6.K000", id))
        End Using
    End Sub

End Class
