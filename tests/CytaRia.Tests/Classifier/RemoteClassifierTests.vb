Imports System.IO
Imports CytaRia.P6.DOCL
Imports Xunit

' Runs against a real broker on loopback (rabbitmq-server, user guest).
Public Class RemoteClassifierTests

    <Fact>
    Public Sub DoClassifyStart_IsAnsweredByTheClassifyRPCServer()
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            Dim model = ClassifierTests.TrainedModel()
            model.SaveToFile(Path.Combine(folder, "DOCL1.model"))
            ClassifierTests.DoclDataSet(model.SVM_Schema_GlobalNGrams).WriteXml(Path.Combine(folder, "DOCL1.xml"), XmlWriteMode.WriteSchema)
            File.WriteAllText(Path.Combine(folder, "DOVE1.txt"), "Die Schraube mit dem Gewinde ist eine neue Erfindung, Patentanspruch folgt.")

            Using client As New RabbitMQClient.Client("guest", "guest", "127.0.0.1"),
                  service As New ClassifyRPCServer.ClassifyService(client, folder)
                service.Start()
                Dim connections = BrokerConnections()
                Dim result = New Classifier().DoClassifyStart("127.0.0.1:5672", "guest", "guest", "DOCL1", "DOVE1")
                Assert.NotNull(result.DetermineResult)
                Assert.Equal("Patent", result.DetermineResult.ClassName)
                Assert.Equal("DOVE1", result.Identifier)
                Assert.StartsWith("Klassifizierungs-Ergebnis: Id: 1 Name: Patent", result.Text)

                Dim missing = New Classifier().DoClassifyStart("127.0.0.1:5672", "guest", "guest", "DOCL1", "NODOC")
                Assert.Null(missing.DetermineResult)
                Assert.Contains("NODOC", missing.Text)
                ' Each call's client is disposed with its connections, so the program can end after a classify.
                Assert.Equal(connections, BrokerConnections())
            End Using
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>Established TCP connections to the broker's port 5672 on this machine (Linux /proc).</summary>
    Private Shared Function BrokerConnections() As Integer
        Return {"/proc/net/tcp", "/proc/net/tcp6"}.Where(Function(f) File.Exists(f)).SelectMany(Function(f) File.ReadAllLines(f).Skip(1)).
            Select(Function(line) line.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)).
            Count(Function(cols) cols(2).EndsWith(":1628") AndAlso cols(3) = "01")
    End Function

    <Fact>
    Public Sub DoClassifyStart_WithoutServerOrPort_ReturnsText()
        Dim noServer = New Classifier().DoClassifyStart("127.0.0.1:5672", "guest", "guest", "DOCL1", "DOVE1")
        Assert.Contains("ClassifyRPCServer", noServer.Text)
        Assert.Null(New Classifier().DoClassifyStart("127.0.0.1", "guest", "guest", "DOCL1", "DOVE1").DetermineResult)
    End Sub

End Class
