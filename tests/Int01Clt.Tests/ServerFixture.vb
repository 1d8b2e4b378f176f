Imports Lib02.Communication
Imports Lib02.Security

Partial Public Class ServerFixture

  ''' <summary>
  ''' The client logged in to the server as the seeded user, with the client settings FileActions
  ''' reads (firm, identity; the server's one user path serves every LAN and workstation).
  ''' </summary>
  Public Function Login() As ThinClient
    Dim identity As New Identity(Firm, User, Password)
    Dim client = ThinClient.CreateInstance(Url, identity, "de-DE", isMainConnection:=True, pingInterval:=0)
    If client.OpenConnection() <> PatConstants.enumReturnCode.OK Then Throw New InvalidOperationException("Login failed.")
    Int01Clt.AlgCls.allSettings = New Int01Clt.ApplicationSettings("Int01Clt.Tests", False)
    Int01Clt.AlgCls.allSettings.Firm = Firm
    Int01Clt.AlgCls.Identity(Firm) = identity
    Return client
  End Function

End Class
