Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Xunit

''' <summary>
''' Starts the PatWinService stand-in program on free loopback ports with a store of its own,
''' once for a test collection, and stops it afterwards. Linked into each VB test project that needs the server;
''' a project adds its own helpers in a Partial piece of this class.
''' </summary>
Partial Public Class ServerFixture
    Implements IDisposable

    Public Const Firm As String = "DEMO"
    Public Const User As String = "admin"
    Public Const Password As String = "admin"

    Private ReadOnly _process As Process
    Public ReadOnly DataFolder As String
    Public ReadOnly Port As Integer
    Public ReadOnly Url As String
    Public ReadOnly WebUrl As String

    Public Sub New()
        ' Two listeners held at once give two distinct free ports.
        Dim listeners = {New TcpListener(IPAddress.Loopback, 0), New TcpListener(IPAddress.Loopback, 0)}
        Array.ForEach(listeners, Sub(l) l.Start())
        Port = CType(listeners(0).LocalEndpoint, IPEndPoint).Port
        Dim webPort = CType(listeners(1).LocalEndpoint, IPEndPoint).Port
        Array.ForEach(listeners, Sub(l) l.Stop())
        DataFolder = Path.Combine(Path.GetTempPath(), "PatWinServiceTests_" & Guid.NewGuid().ToString("N"))
        Dim exe = New Uri(GetType(PatWinService.PatWinServiceHost).Assembly.CodeBase).LocalPath
        _process = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" --port {1} --webport {2} --data ""{3}""", exe, Port, webPort, Path.Combine(DataFolder, "data"))) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim line As String
        Do
            line = _process.StandardOutput.ReadLine()
            If line IsNot Nothing AndAlso line.StartsWith("SelriRa web API at ") Then WebUrl = line.Substring("SelriRa web API at ".Length)
        Loop Until line Is Nothing OrElse line.StartsWith("PatWinService listening at ")
        If line Is Nothing Then Throw New InvalidOperationException("The server did not start: " & _process.StandardError.ReadToEnd())
        Url = line.Substring("PatWinService listening at ".Length)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            _process.StandardInput.WriteLine("quit")
            If Not _process.WaitForExit(10000) Then _process.Kill()
        Finally
            _process.Dispose()
            Try
                Directory.Delete(DataFolder, True)
            Catch
            End Try
        End Try
    End Sub

End Class

<CollectionDefinition("PatWinService")>
Public Class ServerCollection
    Implements ICollectionFixture(Of ServerFixture)
End Class
