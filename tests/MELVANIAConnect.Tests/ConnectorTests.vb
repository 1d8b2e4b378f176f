Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Security
Imports System.Threading
Imports Lib02.Communication
Imports Lib04.Common.Enums.Enums
Imports MELVANIA.Connect.Settings
Imports MELVANIA.Connect.UserVariables
Imports Xunit

''' <summary>The Connector's jobs that run without a server.</summary>
Public Class ConnectorTests

    Private Shared Function Secure(text As String) As SecureString
        Dim result As New SecureString()
        For Each c In text
            result.AppendChar(c)
        Next
        Return result
    End Function

    Private Shared Function ClosedLoopbackPort() As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Return port
    End Function

    <Fact>
    Public Sub AConnectorIsMadeFromTheSavedSettingsWithoutConnecting()
        Dim folder = Path.Combine(Path.GetTempPath(), "MELVANIAConnectTests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            Dim storage As New ConnectionSettingsCollectionStorage() With {
                .AddressSettingsCollectionStorageFactory = New DelegateAddressSettingsCollectionStorageFactory(Of XmlAddressSettingsCollectionStorage)(
                    Function() New XmlAddressSettingsCollectionStorage(Path.Combine(folder, XmlAddressSettingsCollectionStorage.DefaultFileName)) With {.IsSaveWatcherEnabled = False}),
                .CredentialSettingsCollectionStorageFactory = New DelegateCredentialSettingsCollectionStorageFactory(Of XmlCredentialSettingsCollectionStorage)(
                    Function() New XmlCredentialSettingsCollectionStorage(Path.Combine(folder, XmlCredentialSettingsCollectionStorage.DefaultFileName)) With {.IsSaveWatcherEnabled = False})
            }
            Using storage
                storage.UpdateAndSaveConnectionSettings(New ConnectionData("pws-host", 8086, New Identity("mdxt", Secure("pw"), "FIRM1", "de-DE")).ToConnectionSettings())
                Using connector = ConnectorFactory.CreateBySettings(storage.Load().GetDefaultConnectionSettings())
                    Assert.Equal("pws-host", connector.ConnectionData.Host)
                    Assert.Equal(8086, connector.ConnectionData.Port)
                    Assert.Equal("FIRM1", connector.ConnectionData.Identity.Source)
                    Assert.Throws(Of InvalidOperationException)(Function() connector.Connection)
                End Using
            End Using
            ' The factory logs a failure and throws it on.
            Assert.ThrowsAny(Of Exception)(Function() ConnectorFactory.CreateBySettings(Nothing))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Async Function ASourceThatCannotBeReachedTellsNoRetypeAndOnlyGerman() As Task
        Dim factory As New PublicSourceInformationFactory()
        Dim info = factory.Create("127.0.0.1", ClosedLoopbackPort(), "FIRM1")
        Assert.False(info.IsRetypePasswordRecommended)
        Assert.Equal({"de"}, info.CultureNames)

        Dim cancelled As New CancellationTokenSource()
        cancelled.Cancel()
        Assert.Null(Await factory.CreateAsync("127.0.0.1", ClosedLoopbackPort(), "FIRM1", cancelled.Token))
    End Function

    <Fact>
    Public Async Function TableRedirectionsOfAConnectorWithoutSourceAreEmptyAndOtherwiseNeedTheConnection() As Task
        Dim redirection As New TableRedirection()
        Using withoutSource As New Connector("h", New Identity("u", Secure("p"), ""))
            Assert.Empty(redirection.GetTableRedirections(withoutSource))
            Assert.Empty(Await redirection.GetTableRedirectionsAsync(withoutSource, CancellationToken.None))
        End Using
        Using notConnected As New Connector("h", New Identity("u", Secure("p"), "FIRM1"))
            Assert.Throws(Of InvalidOperationException)(Function() redirection.GetTableRedirections(notConnected))
        End Using
    End Function

    <Fact>
    Public Sub TheUserVariablesAreReadFromTheUsersPasswordData()
        Dim firm = "F" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim data As New DataSet()
        Dim users = data.Tables.Add("USERPSWD")
        users.Columns.Add("PKEY")
        users.Rows.Add("mdxt")
        Dim variables = data.Tables.Add("USERPSWDST10")
        variables.Columns.Add("REFPKEY")
        variables.Columns.Add("VARID")
        variables.Columns.Add("VARVALUE")
        variables.Rows.Add("mdxt", "StationeryFirst", "C:\first.docx")
        variables.Rows.Add("mdxt", "ConvertIsStationeryInBackground", "no boolean")
        variables.Rows.Add("mdxt", "DocumentImportMiningSources", "A,B")
        Lib02.Communication.IO.UserPasswordInfo.Service.Singleton.UpdateUserPasswordInfos(firm, data)

        Using client = ThinClient.CreateInstance("net.tcp://127.0.0.1:" & ClosedLoopbackPort() & "/PatWinService/PatWinServiceWCF",
                                                 New Lib02.Security.Identity(firm, "mdxt", "pw"), "de-DE")
            Dim all As New UserVariables.UserVariables(client)
            Assert.Equal("C:\first.docx", all.StationeryVariables.FirstStationery)
            Assert.Null(all.StationeryVariables.OtherStationery)
            ' A value that is no boolean falls back to the default.
            Assert.Equal(MELVANIA.Documents.Stationeries.Stationery.DefaultIsBackground, all.StationeryVariables.IsBackground)
            Assert.Equal({"A", "B"}, all.DocumentImportVariables.MiningSources)
            Assert.Equal("a,b", New DocumentImportVariables(client).CreateDictionary({"a", "b"})("DocumentImportMiningSources"))
        End Using
    End Sub

    <Fact>
    Public Sub TheEventBusListenerReportsUpdatesAndCreationsOfItsContextOnce()
        Using connector As New Connector("h", New Identity("u", Secure("p"), "FIRM1"))
            Dim observer As New WeakListenerObserver()
            observer.Initialize(connector)
            Dim listener = observer.AddListener("l1", "P6.DOVE")
            Assert.Same(listener, observer.AddListener("l1", "P6.AKTE"))

            Dim output As New StringWriter()
            Dim console = System.Console.Out
            System.Console.SetOut(output)
            Try
                For Each action In {enumEventBusAction.UpdateDocument, enumEventBusAction.CreateDocument, enumEventBusAction.DocumentDeleted}
                    Lib04.EventBus.Backbone.Singleton.DispatchEvent(New Lib04.EventBus.EventArgs(action, Nothing, "FIRM1", "P6.DOVE", "K1", "K2", Nothing), enumEventBusRunAt.CurrentThread)
                Next
                Lib04.EventBus.Backbone.Singleton.DispatchEvent(New Lib04.EventBus.EventArgs(enumEventBusAction.UPDATE, Nothing, "FIRM1", "P6.AKTE", "K3", "K3", Nothing), enumEventBusRunAt.CurrentThread)
            Finally
                System.Console.SetOut(console)
            End Try

            Dim lines = output.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal(2, lines.Length)
            Assert.All(lines, Sub(line) Assert.StartsWith("FIRM1/P6.DOVE/K1->K2: ", line))
            GC.KeepAlive(listener)
        End Using
    End Sub

    <Fact>
    Public Sub TheFirstCommentOfTheSourceIsMergedIntoTheTargetsFirstComment()
        ' Each data set holds a DOVE row and one comment row in every comment table.
        Dim makeData = Function(pkey As String, commentKey As String, text As String)
                           Dim data As New DataSet()
                           data.Tables.Add("DOVE").Columns.Add("PKEY")
                           data.Tables("DOVE").Rows.Add(pkey)
                           For Each name In {"BV_KOMMBER", "KOMMBER", "KOMMBEAVONBER", "KOMMBEAFUEBER", "KOMMDATTERBER", "KOMMBEAERLBER", "KOMMDATERLBER", "FEGRU"}
                               Dim table = data.Tables.Add(name)
                               For Each column In {"PKEY", "REFPKEY", "IDX", If(name = "FEGRU", "VALUEDB", "KOMM")}
                                   table.Columns.Add(column)
                               Next
                               table.Rows.Add(commentKey, pkey, "0", If(name = "FEGRU", "06", text))
                           Next
                           Return data
                       End Function
        Dim source = makeData("S1", "C1", "Call back")
        Dim target = makeData("D1", "T1", Nothing)
        Using connector As New Connector("h", New Identity("u", Secure("p"), "FIRM1"))
            GetType(Connector).GetMethod("MergeDataSet", Global.System.Reflection.BindingFlags.NonPublic Or Global.System.Reflection.BindingFlags.Instance).Invoke(connector, {source, target})
        End Using
        Dim comment = Assert.Single(target.Tables("BV_KOMMBER").Rows.Cast(Of DataRow)())
        Assert.Equal("T1", comment("PKEY").ToString())
        Assert.Equal("Call back", comment("KOMM").ToString())
    End Sub

    <Fact>
    Public Async Function ADocumentTypeIsAppliedOnlyWithAnIdAndAnItem() As Task
        Using notConnected As New Connector("h", New Identity("u", Secure("p"), "FIRM1"))
            Dim item = MELVANIA.Data.P6.DOVE.DocumentFactory.Create()
            item.DocumentType = CType("T1", MELVANIA.Data.P6.DOVE.Document.DocumentTypeValue)

            Contextual.P6.DocumentType.Apply(notConnected, "", item)
            Assert.Null(Await Contextual.P6.DocumentType.ApplyAsync(notConnected, Nothing, item))
            Await Contextual.P6.DocumentType.ApplyAsync(notConnected, "K1", CType(Nothing, IEnumerable(Of MELVANIA.Data.P6.DOVE.IDocument)))
            Assert.Equal("T1", item.DocumentType.Value)

            ' The type record is read as P6.K566; a failure other than the server's keeps the type.
            Assert.Equal("P6.K566", Contextual.P6.Context.GetContext("K566"))
            Await Assert.ThrowsAsync(Of InvalidOperationException)(Function() Contextual.P6.DocumentType.ApplyAsync(notConnected, "K1", item))
            Assert.Equal("T1", item.DocumentType.Value)
        End Using
    End Function

End Class
