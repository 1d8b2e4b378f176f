Imports Lib02
Imports Lib02.Communication
Imports PatConstants
Imports Xunit

<Collection("PatWinService")>
Public Class DocumentTests
  Implements IDisposable

  Private ReadOnly _client As ThinClient

  Public Sub New(server As ServerFixture)
    _client = server.NewClient()
    Assert.Equal(enumReturnCode.OK, _client.OpenConnection())
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    _client.CloseConnection()
  End Sub

  Private Function QueryByName(name As String) As DataRow()
    Dim data As New DataSet()
    DataFacadeRequest.AddFilterInfo(data, "P6.BEZ", "A", name, True)
    Dim sr = _client.GenQuery("DoQuery", "P6.K000", data, Nothing, ServerResponse.enumCardinality.multi)
    Assert.True(sr.ServerErrorCode = enumReturnCode.OK, sr.GetErrorMessage())
    ' One document a record found.
    Return sr.GetDocuments("P6.K000").Select(Function(d) d.Data.Tables(d.MainTablename).Rows(0)).ToArray()
  End Function

  <Fact>
  Public Sub DoQueryReturnsTheRecordsTheFilterMatches()
    Assert.Equal({"pt"}, QueryByName("Patent").Select(Function(r) CStr(r("PKEY"))))
    Assert.Equal({"pt"}, QueryByName("Pat*").Select(Function(r) CStr(r("PKEY"))))
    Assert.Empty(QueryByName("Trademark"))
  End Sub

  <Fact>
  Public Sub GetDocumentReadsTheRecord()
    Dim sr = _client.GetDocument("P6.K000", "pt")

    Assert.Equal(enumReturnCode.OK, sr.ServerErrorCode)
    Assert.Equal("P6.K000", sr.FirstDocument.Context)
    Assert.Equal("Patent", sr.FirstDocument.Data.Tables(sr.FirstDocument.MainTablename).Rows(0)("BEZ"))
  End Sub

  <Fact>
  Public Sub ADocumentIsCreatedUpdatedAndDeleted()
    ' The server's blank record holds no main row: the client adds it with the key.
    Dim doc = _client.NewDocument("P6.K000", "crud", Nothing, Nothing)
    Dim row = doc.Data.Tables(doc.MainTablename).Rows(0)
    row("BEZ") = "Utility model"
    Dim created = _client.CreateDocument("P6.K000", row, Nothing)
    Assert.True(created.ServerErrorCode = enumReturnCode.OK, created.GetErrorMessage())

    Dim sr = _client.GetDocument("P6.K000", "crud")
    row = sr.FirstDocument.Data.Tables(sr.FirstDocument.MainTablename).Rows(0)
    Assert.Equal("Utility model", row("BEZ"))
    row("BEZ") = "Design"
    Assert.Equal(enumReturnCode.OK, _client.UpdateDocument("P6.K000", row, Nothing).ServerErrorCode)
    Assert.Equal({"crud"}, QueryByName("Design").Select(Function(r) CStr(r("PKEY"))))

    Assert.Equal(enumReturnCode.OK, _client.DeleteDocument("P6.K000", "crud").ServerErrorCode)
    Assert.Equal(enumReturnCode.ObjectNotFound, _client.GetDocument("P6.K000", "crud").ServerErrorCode)
  End Sub

  <Fact>
  Public Sub ARolledBackTransactionLeavesNoRecord()
    Dim transactionId = Guid.NewGuid().ToString("N")
    Assert.True(_client.BeginTransaction(transactionId))
    Dim doc = _client.NewDocument("P6.K000", "rolledback", Nothing, Nothing)
    Dim row = doc.Data.Tables(doc.MainTablename).Rows(0)
    Assert.Equal(enumReturnCode.OK, _client.CreateDocument("P6.K000", row, transactionId).ServerErrorCode)
    Assert.Equal(enumReturnCode.OK, _client.GetDocument("P6.K000", "rolledback", transactionId).ServerErrorCode)

    Assert.Equal(enumEndTransActionResult.Rollbacked, _client.EndTransaction(transactionId, True))
    Assert.Equal(enumReturnCode.ObjectNotFound, _client.GetDocument("P6.K000", "rolledback").ServerErrorCode)
  End Sub

End Class
