Imports System.IO
Imports System.Threading
Imports MELVANIA.Connect.UserVariables
Imports Xunit

''' <summary>The Connector's jobs on files, hashes, types, user variables, redirections, mining and events against the PatWinService stand-in.</summary>
<Collection("PatWinService")>
Public Class ServerContentTests

    Private ReadOnly _server As ServerFixture

    Public Sub New(server As ServerFixture)
        _server = server
    End Sub

    ''' <summary>Creates a record of the context from (field, value) pairs, the key first.</summary>
    Private Shared Sub Create(connector As Connector, context As String, ParamArray fieldValues As String())
        Dim table = New DataSet().Tables.Add(context.Substring(context.IndexOf("."c) + 1))
        For i As Integer = 0 To fieldValues.Length - 1 Step 2
            table.Columns.Add(fieldValues(i))
        Next
        Dim row = table.Rows.Add(Enumerable.Range(0, fieldValues.Length \ 2).Select(Function(i) CObj(fieldValues(2 * i + 1))).ToArray())
        Connector.CheckServerResponse(connector.Connection.CreateDocument(context, row, String.Empty, False, Nothing, Nothing))
    End Sub

    <Fact>
    Public Async Function AnImportedFileIsReadBackAndReplaced() As Task
        Dim content = Global.System.Text.Encoding.UTF8.GetBytes("Sehr geehrte Damen und Herren")
        Using connector = _server.Connected()
            Dim doc = Await MELVANIA.Data.P6.DOVE.DocumentFactory.CreateAsync("letter.txt", "text/plain", New MemoryStream(content), CancellationToken.None)
            Assert.True(Await connector.ImportFileAsync(doc))
            Assert.True(connector.ExistsDocument("P6.DOVE", doc.Id))

            Dim result As New MemoryStream()
            connector.File.GetContentStream(doc.Id, result)
            Assert.Equal(content, result.ToArray())

            ' Content that cannot be read is not set, and the checkout made for it is ended.
            Dim unreadablePath = Path.GetTempFileName()
            Try
                Using unreadable As New FileStream(unreadablePath, FileMode.Create, FileAccess.Write)
                    unreadable.WriteByte(65)
                    Assert.ThrowsAny(Of Exception)(Sub() connector.File.SetContentStream(doc.Id, unreadable))
                End Using
            Finally
                Global.System.IO.File.Delete(unreadablePath)
            End Try
            Assert.False(connector.Connection.GetResourceProvider(Lib02.Communication.ObjectTypeId.P6.DOVE, doc.Id, Nothing, Nothing).Success.IsCheckedOut)

            ' New content goes in through a check-out and check-in.
            Dim edited = Global.System.Text.Encoding.UTF8.GetBytes("Sehr geehrte Frau Muster")
            connector.File.SetContentStream(doc.Id, New MemoryStream(edited))
            result.SetLength(0)
            connector.File.GetContentStream(doc.Id, result)
            Assert.Equal(edited, result.ToArray())
        End Using
    End Function

    <Fact>
    Public Sub DoveHashDetectsADuplicate()
        Using connector = _server.Connected()
            Dim hashValue = Guid.NewGuid().ToString("N")
            Dim doveHash = connector.File.DoveHash
            Assert.False(doveHash.Exists(New PO6DoVeHash.DoVeHash With {.HashValue = hashValue}))
            ' The hashes of a stored file and of the logo inside it.
            Dim logo As New PO6DoVeHash.DoVeHash With {.HashValue = "inner" & hashValue, .FileNameBase = "logo", .FileNameExt = ".png", .DoVeId = "D7"}
            Assert.True(doveHash.Add(New PO6DoVeHash.DoVeHash With {.HashValue = hashValue, .FileNameBase = "letter", .FileNameExt = ".pdf", .DoVeId = "D7", .Items = New List(Of PO6DoVeHash.DoVeHash) From {logo}}))

            Assert.True(doveHash.Exists(New PO6DoVeHash.DoVeHash With {.HashValue = hashValue}))
            ' A hash found inside another file is reported under the file it belongs to.
            Dim inner As New PO6DoVeHash.DoVeHash With {.HashValue = "inner" & hashValue}
            doveHash.Detect(inner)
            Dim detected = Assert.Single(inner.DetectedItems)
            Assert.Equal("D7", detected.DoVeId)
            Assert.Equal("logo", Assert.Single(detected.Items).FileNameBase)
        End Using
    End Sub

    <Fact>
    Public Async Function ADocumentTypeIsApplied() As Task
        Using connector = _server.Connected()
            Create(connector, "P6.K566", "PKEY", "LETTER", "DOVEBEZEICHNUNG", "Letter to the office", "DATEFORMAT", "yyyy-MM-dd")
            Dim item = MELVANIA.Data.P6.DOVE.DocumentFactory.Create()
            Dim type = Await Contextual.P6.DocumentType.ApplyAsync(connector, "LETTER", item)
            Assert.Equal("yyyy-MM-dd", type.DateFormat)
            Assert.Equal("LETTER", item.DocumentType.Value)
            Assert.Equal("Letter to the office", item.Description)
            ' A type that does not exist is refused by the server and resets the item's type.
            Await Assert.ThrowsAsync(Of ResponseException)(Function() Contextual.P6.DocumentType.ApplyAsync(connector, "NONE", item))
            Assert.Null(item.DocumentType.Value)
        End Using
    End Function

    <Fact>
    Public Sub UserVariablesAreSavedAndReadAfterTheNextLogin()
        Using connector = _server.Connected()
            Dim variables As New DocumentImportVariables(connector)
            variables.MiningSources = {"P6.AKTE", "P6.ADRS"}
        End Using
        Using connector = _server.Connected()
            Assert.Equal({"P6.AKTE", "P6.ADRS"}, New DocumentImportVariables(connector).MiningSources)
            Call New DocumentImportVariables(connector).DeleteMiningSources()
        End Using
        Using connector = _server.Connected()
            Assert.Null(New DocumentImportVariables(connector).MiningSources)
        End Using
    End Sub

    <Fact>
    Public Async Function TableRedirectionsAreGroupedBySchema() As Task
        Using connector = _server.Connected()
            Create(connector, "PS.TBRD", "PKEY", "R1", "SCHEMA", "Doc", "TABLENAME", "T1")
            Create(connector, "PS.TBRD", "PKEY", "R2", "SCHEMA", "DOC", "TABLENAME", "T2")
            Dim redirection = Assert.Single(Await New TableRedirection().GetTableRedirectionsAsync(connector, CancellationToken.None))
            Assert.Equal("Doc", redirection.Target)
            Assert.Equal({"T1", "T2"}, redirection.TableNames)
        End Using
    End Function

    <Fact>
    Public Sub TextMiningFindsTheRecordsHoldingTheText()
        Using connector = _server.Connected()
            Create(connector, "P6.K000", "PKEY", "M1", "BEZ", "Markenanmeldung")
            Dim result = Assert.Single(connector.GetTextMiningResults(New Requests.MiningRequest With {.Context = "P6.K000", .Text = "markenanm"}))
            Assert.Equal("M1", result.Key)
            Assert.Equal("Markenanmeldung", result.Value)
            Assert.Empty(connector.GetTextMiningResults(New Requests.MiningRequest With {.Context = "P6.K000", .Text = "nowhere"}))
        End Using
    End Sub

    <Fact>
    Public Sub TheEventBusListenerReportsAChangeOnTheServer()
        Using connector = _server.Connected()
            Dim observer As New WeakListenerObserver()
            observer.Initialize(connector)
            Dim listener = observer.AddListener("l1", "P6.K000")
            Dim id = "E" & Guid.NewGuid().ToString("N").Substring(0, 8)
            Dim output As New StringWriter()
            Dim console = System.Console.Out
            System.Console.SetOut(TextWriter.Synchronized(output))
            Try
                Create(connector, "P6.K000", "PKEY", id, "BEZ", "event")
                Dim waited = Stopwatch.StartNew()
                While Not output.ToString().Contains(id & "->" & id) AndAlso waited.ElapsedMilliseconds < 10000
                    Thread.Sleep(50)
                End While
            Finally
                System.Console.SetOut(console)
            End Try
            ' The client tells its own listeners of the new key (PKey empty); the server's event names the record.
            Assert.Contains("DEMO/P6.K000/->" & id & ": CreateDocument", output.ToString())
            Assert.Contains("DEMO/P6.K000/" & id & "->" & id & ": CreateDocument", output.ToString())
            GC.KeepAlive(listener)
        End Using
    End Sub

End Class
