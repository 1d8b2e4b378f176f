Imports System.IO
Imports System.Text
Imports Int01Clt
Imports Lib02.Communication.IO
Imports Xunit

''' <summary>
''' The client's file actions on a document of the server's storage: the firm's user path names
''' storage 001 of the server (svrFile), so each call goes through Lib02's resource provider to the
''' server's content stream requests.
''' </summary>
<Collection("PatWinService")>
Public Class FileActionsTests

  Private ReadOnly _server As ServerFixture

  Public Sub New(server As ServerFixture)
    _server = server
  End Sub

  Private Shared Function Content(text As String) As Stream
    Return New MemoryStream(Encoding.UTF8.GetBytes(text))
  End Function

  Private Shared Function Text(cs As ContentStream) As String
    Assert.Null(cs.Failure)
    Return Encoding.UTF8.GetString(cs.ContentToMemoryStream().ToArray())
  End Function

  Private Shared Function Document(storageId As String) As ResourceInfo
    Dim name = Guid.NewGuid().ToString("N") & ".txt"
    Return New ResourceInfo(ServerFixture.Firm, "P6.DOVE", "D1", name, Nothing, True, name, "~", storageId, Nothing, Nothing, True)
  End Function

  <Fact>
  Public Sub ADocumentOfTheServersStorageIsCheckedOutEditedAndCheckedIn()
    Dim client = _server.Login()
    Try
      Dim fa As New FileActions()
      Dim detail = Document("001")
      Assert.Null(fa.Create(detail, Content("first")).Failure)
      Assert.Equal("first", Text(fa.GetContentStream(detail)))

      ' Checked out through the Begin/End pair: the callback runs once the pool thread has the answer.
      Dim done As New Threading.ManualResetEventSlim()
      Dim ar = fa.BeginCheckOut(detail, Sub(r) done.Set())
      Assert.True(done.Wait(30000))
      ' The wait handle, first asked for after the request has finished, is signaled too.
      Threading.Thread.Sleep(500)
      Assert.True(ar.AsyncWaitHandle.WaitOne(5000))
      Assert.True(fa.EndCheckOut(ar).Success)
      ' While checked out, the versions are the private working copy and the latest version.
      Assert.Equal({True, False}, fa.GetAllVersions(detail).AllVersions.Select(Function(v) v.Detail.IsVersionSeriesId))
      Assert.Null(fa.SetContentStream(detail, Content("second")).Failure)
      Assert.Null(fa.CheckIn(detail, True, "v2").Failure)
      Assert.Equal("second", Text(fa.GetContentStream(detail)))

      Assert.Null(fa.Delete(detail))
      Assert.NotNull(fa.GetContentStream(detail).Failure)
    Finally
      client.CloseConnection()
    End Try
  End Sub

  <Fact>
  Public Sub AStorageTheUserPathDoesNotNameIsAFailureNotAnException()
    Dim client = _server.Login()
    Try
      Dim result = New FileActions().CheckOut(Document("999"))
      Assert.Contains("storageId '999'", result.Failure.Message)
    Finally
      client.CloseConnection()
    End Try
  End Sub

End Class
