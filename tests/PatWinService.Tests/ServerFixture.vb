Imports Lib02.Communication
Imports Lib02.Security

Partial Public Class ServerFixture

  ''' <summary>A client of the server's seeded user (not yet logged in).</summary>
  Public Function NewClient(Optional password As String = ServerFixture.Password) As ThinClient
    Return ThinClient.CreateInstance(Url, New Identity(Firm, User, password), "de-DE", pingInterval:=0)
  End Function

End Class
