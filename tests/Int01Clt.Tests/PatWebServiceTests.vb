Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Web.Services.Protocols
Imports Xunit

''' <summary>
''' The generated SOAP proxy of PatWebService. The server stand-in serves no SOAP endpoint, so the
''' calls go to a loopback listener that records each request (SOAPAction and envelope) and answers
''' with a SOAP fault: the proxy's request is checked, no business answer is made up.
''' </summary>
Public Class PatWebServiceTests
  Implements IDisposable

  Private ReadOnly _listener As New HttpListener()
  Private ReadOnly _requests As New List(Of Tuple(Of String, String))
  Private ReadOnly _url As String

  Public Sub New()
    Dim probe As New TcpListener(IPAddress.Loopback, 0)
    probe.Start()
    Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
    probe.Stop()
    _url = $"http://127.0.0.1:{port}/PatWebService/PatWebService.asmx"
    _listener.Prefixes.Add($"http://127.0.0.1:{port}/PatWebService/")
    _listener.Start()
    _listener.BeginGetContext(AddressOf Answer, Nothing)
  End Sub

  Private Sub Answer(ar As IAsyncResult)
    Dim context As HttpListenerContext
    Try
      context = _listener.EndGetContext(ar)
    Catch
      Return
    End Try
    _listener.BeginGetContext(AddressOf Answer, Nothing)
    Using reader As New StreamReader(context.Request.InputStream)
      SyncLock _requests
        _requests.Add(Tuple.Create(context.Request.Headers("SOAPAction"), reader.ReadToEnd()))
      End SyncLock
    End Using
    Dim fault = "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
                "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>Not served here.</faultstring></soap:Fault></soap:Body></soap:Envelope>"
    Dim bytes = Text.Encoding.UTF8.GetBytes(fault)
    context.Response.StatusCode = 500
    context.Response.ContentType = "text/xml; charset=utf-8"
    context.Response.OutputStream.Write(bytes, 0, bytes.Length)
    context.Response.Close()
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    _listener.Close()
  End Sub

  <Fact>
  Public Sub ACallPostsItsOperationAndParametersToTheServiceUrl()
    Dim proxy As New PatWebService.PatWebService() With {.Url = _url}
    Dim ex = Assert.ThrowsAny(Of SoapException)(Function() proxy.TestPatWinService("7.1"))
    Assert.Equal("Not served here.", ex.Message)
    Dim request = Assert.Single(_requests)
    Assert.Equal("""http://www.Ralsalia-software.de/TestPatWinService""", request.Item1)
    Assert.Contains("<TestPatWinService xmlns=""http://www.Ralsalia-software.de/""><version>7.1</version></TestPatWinService>", request.Item2)
  End Sub

  <Fact>
  Public Sub AnAsyncCallReportsThroughItsCompletedEvent()
    Dim proxy As New PatWebService.PatWebService() With {.Url = _url}
    Dim done As New ManualResetEventSlim()
    Dim completed As PatWebService.GenQueryCompletedEventArgs = Nothing
    AddHandler proxy.GenQueryCompleted, Sub(sender, e)
                                          completed = e
                                          done.Set()
                                        End Sub
    proxy.GenQueryAsync(New Lib02.Communication.Protocol("session1", "de-DE"), "state")
    Assert.True(done.Wait(30000))
    Assert.Equal("state", completed.UserState)
    Assert.IsAssignableFrom(Of SoapException)(completed.Error)
    Assert.Equal("""http://www.Ralsalia-software.de/GenQuery""", Assert.Single(_requests).Item1)
  End Sub

End Class
