Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports MELVANIA.Connect
Imports Xunit

''' <summary>The program's login against the PatWinService stand-in, started on free loopback ports.</summary>
Public Class ClientLoginTests

    Private Class StateRecorder
        Implements IConnectionStateChangedCallback
        Public ReadOnly States As New List(Of ConnectionState)
        Public Sub ConnectionStateChanged(connector As IConnector, connectionState As ConnectionState) Implements IConnectionStateChangedCallback.ConnectionStateChanged
            SyncLock States
                States.Add(connectionState)
            End SyncLock
        End Sub
    End Class

    <Fact>
    Public Sub TheSavedLoginConnectsToTheServerAndReportsTheState()
        Dim listeners = {New TcpListener(IPAddress.Loopback, 0), New TcpListener(IPAddress.Loopback, 0)}
        For Each l In listeners
            l.Start()
        Next
        Dim port = CType(listeners(0).LocalEndpoint, IPEndPoint).Port
        Dim webPort = CType(listeners(1).LocalEndpoint, IPEndPoint).Port
        For Each l In listeners
            l.Stop()
        Next
        Dim folder = Path.Combine(Path.GetTempPath(), "FormsClientTests_" & Guid.NewGuid().ToString("N"))
        Dim exe = New Uri(GetType(PatWinService.PatWinServiceHost).Assembly.CodeBase).LocalPath
        Using server = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" --port {1} --webport {2} --data ""{3}""", exe, port, webPort, Path.Combine(folder, "data"))) With {
                .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Try
                Dim line As String
                Do
                    line = server.StandardOutput.ReadLine()
                Loop Until line Is Nothing OrElse line.StartsWith("PatWinService listening at ")
                Assert.True(line IsNot Nothing, "The server did not start")

                Dim login As New ClientLogin(Path.Combine(folder, "settings"))
                Assert.Null(login.LoadSettings())
                login.SaveSettings("127.0.0.1", port, "DEMO", "admin", "admin")

                Dim recorder As New StateRecorder()
                Using connector = login.Connect(recorder)
                    Assert.True(connector.IsConnected)
                    Assert.Contains(ConnectionState.Connected, recorder.States)
                    Assert.Equal("Patent", connector.GetDocument("P6.K000", "pt").Tables(0).Rows(0)("BEZ"))
                End Using
            Finally
                server.StandardInput.WriteLine("quit")
                If Not server.WaitForExit(10000) Then server.Kill()
                Try
                    Directory.Delete(folder, True)
                Catch
                End Try
            End Try
        End Using
    End Sub

End Class
