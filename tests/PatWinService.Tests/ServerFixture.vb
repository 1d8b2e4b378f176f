Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Lib02.Communication
Imports Lib02.Security
Imports Xunit

''' <summary>
''' Starts the PatWinService stand-in program on a free loopback port with a store of its own,
''' once for the test collection, and stops it afterwards.
''' </summary>
Public Class ServerFixture
  Implements IDisposable

  Public Const Firm As String = "DEMO"
  Public Const User As String = "admin"
  Public Const Password As String = "admin"

  Private ReadOnly _process As Process
  Private ReadOnly _dataFolder As String
  Public ReadOnly Url As String
  Public ReadOnly WebUrl As String

  Public Sub New()
    ' Two listeners held at once give two distinct free ports.
    Dim listeners = {New TcpListener(IPAddress.Loopback, 0), New TcpListener(IPAddress.Loopback, 0)}
    For Each l In listeners
      l.Start()
    Next
    Dim port = CType(listeners(0).LocalEndpoint, IPEndPoint).Port
    Dim webPort = CType(listeners(1).LocalEndpoint, IPEndPoint).Port
    For Each l In listeners
      l.Stop()
    Next
    _dataFolder = Path.Combine(Path.GetTempPath(), "PatWinServiceTests_" & Guid.NewGuid().ToString("N"))
    Dim exe = New Uri(GetType(PatWinService.PatWinServiceHost).Assembly.CodeBase).LocalPath
    _process = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" --port {1} --webport {2} --data ""{3}""", exe, port, webPort, _dataFolder)) With {
      .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True, .RedirectStandardError = True})
    Dim line As String
    Do
      line = _process.StandardOutput.ReadLine()
      If line IsNot Nothing AndAlso line.StartsWith("SelriRa web API at ") Then WebUrl = line.Substring("SelriRa web API at ".Length)
    Loop Until line Is Nothing OrElse line.StartsWith("PatWinService listening at ")
    If line Is Nothing Then Throw New InvalidOperationException("The server did not start: " & _process.StandardError.ReadToEnd())
    Url = line.Substring("PatWinService listening at ".Length)
  End Sub

  ''' <summary>A client of the server's seeded user (not yet logged in).</summary>
  Public Function NewClient(Optional password As String = ServerFixture.Password) As ThinClient
    Return ThinClient.CreateInstance(Url, New Identity(Firm, User, password), "de-DE", pingInterval:=0)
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
