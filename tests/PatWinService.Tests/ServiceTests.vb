Imports System.Threading
Imports Lib02.Communication
Imports Lib02.Security
Imports Lib04.Common.Enums.Enums
Imports Lib04.EventBus
Imports PatConstants
Imports Xunit

<Collection("PatWinService")>
Public Class ServiceTests

  Private ReadOnly _server As ServerFixture

  Public Sub New(server As ServerFixture)
    _server = server
  End Sub

  <Fact>
  Public Sub GetPublicFirmInfosAnswersBeforeLogin()
    Dim client = _server.NewClient()

    Dim infos = client.GetPublicFirmInfos(ServerFixture.Firm)

    Assert.NotNull(infos)
    Assert.NotEmpty(infos.MULChars)
    Assert.False(client.IsLoggedIn())
  End Sub

  <Fact>
  Public Sub PingAndTestServiceAnswerOnAnOpenConnection()
    ' The program sets the application's security setting before it connects (as ThinClient does).
    If BaseSecuritySetting.AppSecuritySetting Is Nothing Then BaseSecuritySetting.AppSecuritySetting = New SecuritySetting()
    Dim connection = ServerConnectionWCF.Shared.OpenConnection(New Identity(ServerFixture.Firm, ServerFixture.User, ServerFixture.Password), _server.Url, New SecuritySetting(), "de-DE", Nothing)
    Assert.NotNull(connection)
    Try
      Assert.True(connection.Ping())
      Dim service = DirectCast(connection, IPatWinServiceWCF)
      Assert.Equal(CInt(enumReturnCode.OK), service.TestService("1.0"))
      Assert.Equal(CInt(enumReturnCode.clientToOldOrIncompatible), service.TestService("0.1"))
      Assert.Equal(CInt(enumReturnCode.OK), service.CheckPatServerConfiguration())
    Finally
      connection.CloseConnection()
    End Try
    Assert.False(connection.Ping())
  End Sub

  ''' <summary>A client in an application domain of its own, with its own event bus.</summary>
  Public Class OtherClient
    Inherits MarshalByRefObject

    Public Function Rename(url As String, pKey As String, text As String) As enumReturnCode
      Dim client = ThinClient.CreateInstance(url, New Identity(ServerFixture.Firm, ServerFixture.User, ServerFixture.Password), "de-DE", pingInterval:=0)
      client.OpenConnection()
      Try
        Dim sr = client.GetDocument("P6.K000", pKey)
        Dim row = sr.FirstDocument.Data.Tables(sr.FirstDocument.MainTablename).Rows(0)
        row("BEZ") = text
        Return client.UpdateDocument("P6.K000", row, Nothing).ServerErrorCode
      Finally
        client.CloseConnection()
      End Try
    End Function

  End Class

  <Fact>
  Public Sub AChangeOnTheServerReachesAnEventBusListener()
    Dim client = _server.NewClient()
    Assert.Equal(enumReturnCode.OK, client.OpenConnection())
    Dim received As New ManualResetEventSlim(False)
    Dim callback As Func(Of EventArgs, enumEventBusListenerResult) =
      Function(e)
        If e.PKey = "pt" Then received.Set()
        Return enumEventBusListenerResult.ContinueListening
      End Function
    Dim listener = WeakListener.CreateInstance(callback, ServerFixture.Firm, "P6.K000", enumEventBusAction.UpdateDocument)
    ' The change comes from a second connection whose own events stay in its application domain:
    ' only the server's callback brings it here.
    Dim domain = AppDomain.CreateDomain("other client", Nothing, AppDomain.CurrentDomain.SetupInformation)
    Try
      Dim other = CType(domain.CreateInstanceAndUnwrap(GetType(OtherClient).Assembly.FullName, GetType(OtherClient).FullName), OtherClient)
      Assert.Equal(enumReturnCode.OK, other.Rename(_server.Url, "pt", "Patent"))

      Assert.True(received.Wait(10000))
    Finally
      listener.RemoveListener()
      GC.KeepAlive(callback)
      client.CloseConnection()
    End Try
  End Sub

End Class
