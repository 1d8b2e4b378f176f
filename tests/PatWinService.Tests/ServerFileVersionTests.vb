Imports System.IO
Imports System.Text
Imports Lib02.Communication
Imports Lib02.Communication.IO
Imports Lib02.Security
Imports Xunit

''' <summary>
''' Documents of the server's storage (svrFile, storage 001 of the firm's user path) through Lib02's
''' ThinClient: rename, check-out with a working copy, check-in as a new version, and a second user.
''' </summary>
<Collection("PatWinService")>
Public Class ServerFileVersionTests

  Private ReadOnly _server As ServerFixture

  Public Sub New(server As ServerFixture)
    _server = server
  End Sub

  Private Function Login(Optional user As String = ServerFixture.User, Optional password As String = ServerFixture.Password) As ThinClient
    Dim client = ThinClient.CreateInstance(_server.Url, New Identity(ServerFixture.Firm, user, password), "de-DE", pingInterval:=0)
    Assert.Equal(PatConstants.enumReturnCode.OK, client.OpenConnection())
    Return client
  End Function

  Private Shared Function Document(Optional name As String = Nothing) As ResourceInfo
    name = If(name, Guid.NewGuid().ToString("N") & ".txt")
    Return New ResourceInfo(ServerFixture.Firm, "P6.DOVE", "D1", name, Nothing, True, name, "~", "001", Nothing, Nothing, True)
  End Function

  Private Shared Function Content(text As String) As Stream
    Return New MemoryStream(Encoding.UTF8.GetBytes(text))
  End Function

  Private Shared Function Text(client As ThinClient, detail As ResourceInfo) As String
    Dim cs = client.File.GetContentStream(detail)
    Assert.Null(cs.Failure)
    Return Encoding.UTF8.GetString(cs.ContentToMemoryStream().ToArray())
  End Function

  ''' <summary>A new document holding "Fassung 1", checked out by the client with "Fassung 2" in its working copy.</summary>
  Private Shared Function CheckedOutDocument(client As ThinClient) As ResourceInfo
    Dim detail = Document()
    Assert.Null(client.File.Create(detail, Content("Fassung 1")).Failure)
    Assert.True(client.File.CheckOut(detail).Success)
    Assert.Null(client.File.SetContentStream(detail, Content("Fassung 2")).Failure)
    Return detail
  End Function

  <Fact>
  Public Sub ADocumentIsRenamedWithItsContent()
    Dim client = Login()
    Try
      Dim detail = Document()
      Assert.Null(client.File.Create(detail, Content("Anmeldung")).Failure)
      Dim newName = Guid.NewGuid().ToString("N") & ".txt"

      Dim provider = client.GetResourceProvider(detail).Success

      Assert.True(provider.RenameResource(newName))

      ' The provider goes on with the renamed document; the old name holds none.
      Assert.Equal(newName, provider.Detail.ObjectId)
      Assert.Equal("Anmeldung", Text(client, provider.Detail))
      Assert.NotNull(client.File.GetContentStream(detail).Failure)
      ' A name that another document holds is refused.
      Dim other = Document()
      Assert.Null(client.File.Create(other, Content("Other")).Failure)
      Assert.False(client.File.RenameResource(other, newName))
    Finally
      client.CloseConnection()
    End Try
  End Sub

  <Fact>
  Public Sub ACancelledCheckOutKeepsTheCheckedInContent()
    Dim client = Login()
    Try
      Dim detail = CheckedOutDocument(client)
      Assert.Equal("Fassung 2", Text(client, detail))

      Assert.Null(client.File.CancelCheckOut(detail).Failure)

      Assert.Equal("Fassung 1", Text(client, detail))
      Assert.Single(client.File.GetAllVersions(detail).AllVersions)
    Finally
      client.CloseConnection()
    End Try
  End Sub

  <Fact>
  Public Sub ACheckInMakesASecondVersion()
    Dim client = Login()
    Try
      Dim detail = CheckedOutDocument(client)

      Assert.Null(client.File.CheckIn(detail, True, "zweite Fassung").Failure)

      Dim versions = client.File.GetAllVersions(detail).AllVersions
      Assert.Equal(2, versions.Length)
      Assert.Equal("Fassung 2", Text(client, versions(0).Detail))
      Assert.Equal("Fassung 1", Text(client, versions(1).Detail))
      Assert.Equal("Fassung 2", Text(client, detail))
    Finally
      client.CloseConnection()
    End Try
  End Sub

  <Fact>
  Public Sub AnotherUserCannotWriteADocumentCheckedOutBySomeoneElse()
    ' A second user of the firm, seeded into the running server's store as the server seeds its
    ' own (outside the ambient transaction that a login under Mono leaves on the test's thread).
    Using New Transactions.TransactionScope(Transactions.TransactionScopeOption.Suppress)
      Call New PatWinService.Store(Path.Combine(_server.DataFolder, "data")).Seed(ServerFixture.Firm, "Demo firm", "clerk", "clerk")
    End Using
    Dim admin = Login()
    Dim clerk = Login("clerk", "clerk")
    Try
      Dim detail = CheckedOutDocument(admin)

      Assert.NotNull(clerk.File.SetContentStream(detail, Content("Fremd")).Failure)
      Assert.False(clerk.File.CheckOut(detail).Success)
      ' The other user reads the checked-in version, not the working copy.
      Assert.Equal("Fassung 1", Text(clerk, detail))

      Assert.Null(admin.File.CheckIn(detail, True, Nothing).Failure)
      Assert.Equal("Fassung 2", Text(clerk, detail))
      Assert.True(clerk.File.CheckOut(detail).Success)
    Finally
      clerk.CloseConnection()
      admin.CloseConnection()
    End Try
  End Sub

End Class
