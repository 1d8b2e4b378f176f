Imports Lib02.Communication
Imports PatConstants
Imports Xunit

<Collection("PatWinService")>
Public Class LoginTests

  Private ReadOnly _server As ServerFixture

  Public Sub New(server As ServerFixture)
    _server = server
  End Sub

  <Fact>
  Public Sub LoginReadsTheFirmsAndLogoutEndsTheSession()
    Dim client = _server.NewClient()

    Assert.Equal(enumReturnCode.OK, client.OpenConnection())
    Assert.True(client.IsLoggedIn())
    Assert.Contains(ServerFixture.Firm, client.Firms.AsEnumerable().Select(Function(r) CStr(r("PKEY"))))

    client.CloseConnection()
    Assert.False(client.IsLoggedIn())
  End Sub

  <Fact>
  Public Sub AWrongPasswordIsRefused()
    Dim client = _server.NewClient("wrong")

    Assert.Equal(enumReturnCode.AuthenticationFailed, client.OpenConnection())
    Assert.False(client.IsLoggedIn())
  End Sub

End Class
