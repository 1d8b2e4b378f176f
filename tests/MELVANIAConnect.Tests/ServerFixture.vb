Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Security
Imports Xunit

''' <summary>Runs the PatWinService stand-in on free loopback ports for the server-backed tests (as in PatWinService.Tests).</summary>
Public Class ServerFixture
    Implements IDisposable

    Private ReadOnly _process As Process
    Private ReadOnly _dataFolder As String
    Public ReadOnly Port As Integer

    Public Sub New()
        Dim listeners = {New TcpListener(IPAddress.Loopback, 0), New TcpListener(IPAddress.Loopback, 0)}
        Array.ForEach(listeners, Sub(l) l.Start())
        Port = CType(listeners(0).LocalEndpoint, IPEndPoint).Port
        Dim webPort = CType(listeners(1).LocalEndpoint, IPEndPoint).Port
        Array.ForEach(listeners, Sub(l) l.Stop())
        _dataFolder = Path.Combine(Path.GetTempPath(), "MELVANIAConnectServer_" & Guid.NewGuid().ToString("N"))
        Dim exe = New Uri(GetType(PatWinService.PatWinServiceHost).Assembly.CodeBase).LocalPath
        _process = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" --port {1} --webport {2} --data ""{3}""", exe, Port, webPort, _dataFolder)) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim line As String
        Do
            line = _process.StandardOutput.ReadLine()
        Loop Until line Is Nothing OrElse line.StartsWith("PatWinService listening at ")
        If line Is Nothing Then Throw New InvalidOperationException("The server did not start: " & _process.StandardError.ReadToEnd())
    End Sub

    Public Shared Function Secure(text As String) As SecureString
        Dim result As New SecureString()
        For Each c In text
            result.AppendChar(c)
        Next
        Return result
    End Function

    ''' <summary>Connection data of the seeded user admin of firm DEMO.</summary>
    Public Function Data(Optional password As String = "admin") As ConnectionData
        Return New ConnectionData("127.0.0.1", Port, New Identity("admin", Secure(password), "DEMO", "de-DE"))
    End Function

    Public Function Connected() As Connector
        Dim connector As New Connector(Data())
        connector.Connect()
        Return connector
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            _process.StandardInput.WriteLine("quit")
            If Not _process.WaitForExit(10000) Then _process.Kill()
        Finally
            _process.Dispose()
            Try
                Directory.Delete(_dataFolder, True)
            Catch
            End Try
        End Try
    End Sub

End Class

<CollectionDefinition("PatWinService")>
Public Class ServerCollection
    Implements ICollectionFixture(Of ServerFixture)
End Class
