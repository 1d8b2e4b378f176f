' Stand-in for PatWinService (the real server is not in the repo): the program that hosts the
' service (and SelriRa's web API) on loopback.
' Start: mono PatWinService.exe [--port N] [--webport N] [--data FOLDER]
Imports System.Configuration
Imports System.ServiceModel

''' <summary>Hosts PatWinServiceWCF at net.tcp://host:port/PatWinService/PatWinServiceWCF.</summary>
Public Class PatWinServiceHost
  Implements IDisposable

  Private ReadOnly _host As ServiceHost
  Private ReadOnly _webHost As Web.WebServiceHost
  Public ReadOnly Property Url As String
  Public ReadOnly Property WebUrl As String

  Public Sub New(host As String, port As Integer, webPort As Integer, dataFolder As String)
    Dim settings = ConfigurationManager.AppSettings
    Dim store As New Store(dataFolder)
    store.Seed(If(settings("SeedFirm"), "DEMO"), If(settings("SeedFirmName"), "Demo firm"), If(settings("SeedUser"), "admin"), If(settings("SeedPassword"), "admin"))
    Url = String.Format("net.tcp://{0}:{1}/PatWinService/PatWinServiceWCF", host, port)
    _host = New ServiceHost(New PatWinServiceWCF(store, host & ":" & port))
    _host.AddServiceEndpoint(GetType(IPatWinServiceWCF), CreateBinding(), Url)
    _host.Open()
    ' SelriRa's web API on the same store.
    WebUrl = String.Format("http://{0}:{1}/SelriRa", host, webPort)
    _webHost = New Web.WebServiceHost(New WebApi(store), New Uri(WebUrl))
    ' Basic authentication, as SelriRa's WcfClient sends it; WebApi.Auth checks the user and password.
    Dim webBinding As New WebHttpBinding(WebHttpSecurityMode.TransportCredentialOnly) With {.MaxReceivedMessageSize = 10 * 1024 * 1024}
    webBinding.Security.Transport.ClientCredentialType = HttpClientCredentialType.Basic
    _webHost.AddServiceEndpoint(GetType(SelriRa.IWebApi), webBinding, "")
    _webHost.Open()
  End Sub

  ''' <summary>The binding the client's Connection builds: net.tcp without security, large messages.</summary>
  Private Shared Function CreateBinding() As NetTcpBinding
    Dim binding As New NetTcpBinding(SecurityMode.None) With {
      .MaxReceivedMessageSize = Integer.MaxValue,
      .MaxBufferSize = Integer.MaxValue,
      .MaxBufferPoolSize = Integer.MaxValue,
      .SendTimeout = TimeSpan.FromMinutes(10),
      .ReceiveTimeout = TimeSpan.FromMinutes(20)
    }
    binding.ReaderQuotas.MaxArrayLength = Integer.MaxValue
    binding.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
    binding.ReaderQuotas.MaxBytesPerRead = Integer.MaxValue
    binding.ReaderQuotas.MaxDepth = 256
    Return binding
  End Function

  Public Sub Dispose() Implements IDisposable.Dispose
    _webHost.Close()
    _host.Close()
  End Sub

End Class

Public Module Program

  Public Function Main(args As String()) As Integer
    Dim settings = ConfigurationManager.AppSettings
    Dim port As Integer = CInt(If(settings("Port"), "8085"))
    Dim webPort As Integer = CInt(If(settings("WebPort"), "8086"))
    Dim dataFolder As String = If(settings("DataFolder"), "PatWinServiceData")
    For i As Integer = 0 To args.Length - 2
      Select Case args(i)
        Case "--port" : port = CInt(args(i + 1))
        Case "--webport" : webPort = CInt(args(i + 1))
        Case "--data" : dataFolder = args(i + 1)
      End Select
    Next
    Using host As New PatWinServiceHost(If(settings("Host"), "localhost"), port, webPort, IO.Path.GetFullPath(dataFolder))
      Console.WriteLine("SelriRa web API at " & host.WebUrl)
      Console.WriteLine("PatWinService listening at " & host.Url)
      ' Runs until standard input closes or a line "quit" is read.
      Dim line As String
      Do
        line = Console.ReadLine()
      Loop Until line Is Nothing OrElse line = "quit"
    End Using
    Return 0
  End Function

End Module
