' Stand-in for PatWinService (the real server is not in the repo): SelriRa's web API (IWebApi)
' served over WebHttp on loopback, on the same store as the WCF service.
Imports System.IO
Imports System.Net
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports SelriRa
Imports SelriRa.DataContract

''' <summary>
''' Sessions are opened by Auth with a Basic header "user@firm:password" and carried in a cookie.
''' Records are read and updated, files downloaded and uploaded; the other actions are refused.
''' </summary>
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class WebApi
  Implements IWebApi

  Private Const csCookie As String = "SelriRaSession"
  Private ReadOnly _store As Store
  Private ReadOnly _sessions As New Dictionary(Of String, String())

  Public Sub New(store As Store)
    _store = store
  End Sub

  Private Shared Function Result(code As enumReturnCode, message As String, ParamArray documents As PDocument()) As PResponse
    Return New PResponse With {.ReturnCode = code, .Message = message, .Documents = documents}
  End Function

  ''' <summary>The (firm, user) of the caller's session cookie, or Nothing.</summary>
  Private Function Session() As String()
    Dim cookie = WebOperationContext.Current.IncomingRequest.Headers(HttpRequestHeader.Cookie)
    If cookie Is Nothing Then Return Nothing
    Dim part = cookie.Split(";"c).Select(Function(c) c.Trim()).FirstOrDefault(Function(c) c.StartsWith(csCookie & "="))
    Dim value As String() = Nothing
    If part IsNot Nothing Then
      SyncLock _sessions
        _sessions.TryGetValue(part.Substring(csCookie.Length + 1), value)
      End SyncLock
    End If
    Return value
  End Function

  Public Function Auth() As PResponse Implements IWebAuthentication.Auth
    Dim ctx = WebOperationContext.Current
    Dim header = ctx.IncomingRequest.Headers(HttpRequestHeader.Authorization)
    If header Is Nothing OrElse Not header.StartsWith("Basic ", StringComparison.OrdinalIgnoreCase) Then
      ctx.OutgoingResponse.StatusCode = HttpStatusCode.Unauthorized
      ctx.OutgoingResponse.Headers(HttpResponseHeader.WwwAuthenticate) = "Basic realm=""PatWinService"""
      Return Result(enumReturnCode.AuthenticationFailed, "Authentication required.")
    End If
    Dim credentials = Text.Encoding.UTF8.GetString(Convert.FromBase64String(header.Substring(6).Trim()))
    Dim colon = credentials.IndexOf(":"c)
    Dim userAtFirm = If(colon < 0, credentials, credentials.Substring(0, colon))
    Dim at = userAtFirm.LastIndexOf("@"c)
    Dim user = If(at < 0, userAtFirm, userAtFirm.Substring(0, at))
    Dim firm = If(at < 0, "", userAtFirm.Substring(at + 1))
    Dim password = _store.GetPassword(firm, user)
    If password Is Nothing OrElse colon < 0 OrElse credentials.Substring(colon + 1) <> password Then
      ctx.OutgoingResponse.StatusCode = HttpStatusCode.Unauthorized
      ctx.OutgoingResponse.Headers(HttpResponseHeader.WwwAuthenticate) = "Basic realm=""PatWinService"""
      Return Result(enumReturnCode.AuthenticationFailed, "Unknown user or wrong password.")
    End If
    Dim id = Guid.NewGuid().ToString("N")
    SyncLock _sessions
      _sessions.Add(id, {firm, user})
    End SyncLock
    ctx.OutgoingResponse.Headers(HttpResponseHeader.SetCookie) = csCookie & "=" & id & "; path=/"
    Return Result(enumReturnCode.OK, "Logged in as " & user & "@" & firm)
  End Function

  Public Function Logout() As PResponse Implements IWebAuthentication.Logout
    Dim cookie = WebOperationContext.Current.IncomingRequest.Headers(HttpRequestHeader.Cookie)
    Dim part = If(cookie, "").Split(";"c).Select(Function(c) c.Trim()).FirstOrDefault(Function(c) c.StartsWith(csCookie & "="))
    Dim removed As Boolean = False
    If part IsNot Nothing Then
      SyncLock _sessions
        removed = _sessions.Remove(part.Substring(csCookie.Length + 1))
      End SyncLock
    End If
    Return If(removed, Result(enumReturnCode.OK, "Logged out"), Result(enumReturnCode.SessionNotEstablished, "No session."))
  End Function

  Public Function Read(firm As String, context As String, id As String) As PResponse Implements IWebApi.Read
    If Session() Is Nothing Then Return Result(enumReturnCode.SessionNotEstablished, "No session.")
    Dim ds = _store.GetRecord(Nothing, firm, context, id)
    If ds Is Nothing Then Return Result(enumReturnCode.ObjectNotFound, "Not found: " & id)
    Return Result(enumReturnCode.OK, Nothing, PConverter.ToPDocument(ds, firm, context, maintablename:=Store.MainTableName(context)))
  End Function

  Public Function Update(request As PDocumentRequest) As PResponse Implements IWebApi.Update
    If Session() Is Nothing Then Return Result(enumReturnCode.SessionNotEstablished, "No session.")
    Dim doc = request.Document
    Dim ds = PConverter.ToDataSet(doc)
    Dim dt = If(ds.Tables.Contains(Store.MainTableName(doc.Context)), ds.Tables(Store.MainTableName(doc.Context)), ds.Tables.Cast(Of DataTable)().FirstOrDefault(Function(t) t.Columns.Contains("PKEY")))
    If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return Result(enumReturnCode.DatenFehler, "No record in the request.")
    Dim code = _store.Update(request.TransId, doc.Firm, doc.Context, dt.Rows(0), Nothing)
    Return If(code = enumReturnCode.OK, Read(doc.Firm, doc.Context, CStr(dt.Rows(0)("PKEY"))), Result(code, "Not updated."))
  End Function

  Private Function FilePath(context As String, id As String) As String
    Return Path.Combine(_store.FilesFolder, "web_" & Path.GetFileName(context) & "_" & Path.GetFileName(id))
  End Function

  Public Function Download(firm As String, context As String, id As String) As Stream Implements IWebApi.Download
    Dim ctx = WebOperationContext.Current
    If Session() Is Nothing Then
      ctx.OutgoingResponse.StatusCode = HttpStatusCode.Unauthorized
      Return New MemoryStream()
    End If
    Dim fullPath = FilePath(context, id)
    If Not File.Exists(fullPath) Then
      ctx.OutgoingResponse.StatusCode = HttpStatusCode.NotFound
      Return New MemoryStream()
    End If
    ctx.OutgoingResponse.ContentType = "application/octet-stream"
    Return New MemoryStream(File.ReadAllBytes(fullPath))
  End Function

  ''' <summary>Takes a multipart form (fields firm, context, id, comment and the file upfile).</summary>
  Public Function Upload(stream As Stream) As PResponse Implements IWebApi.Upload
    If Session() Is Nothing Then Return Result(enumReturnCode.SessionNotEstablished, "No session.")
    Dim body As String
    Using sr As New StreamReader(stream, Text.Encoding.UTF8)
      body = sr.ReadToEnd()
    End Using
    Dim delimiter = body.Substring(0, body.IndexOf(vbCrLf) + 2)
    Dim fields As New Dictionary(Of String, String)
    For Each part In body.Split({delimiter}, StringSplitOptions.RemoveEmptyEntries)
      Dim headerEnd = part.IndexOf(vbCrLf & vbCrLf)
      If headerEnd < 0 Then Continue For
      Dim headers = part.Substring(0, headerEnd)
      Dim nameStart = headers.IndexOf("name=""") + 6
      Dim name = headers.Substring(nameStart, headers.IndexOf(""""c, nameStart) - nameStart)
      Dim value = part.Substring(headerEnd + 4)
      If value.EndsWith(vbCrLf) Then value = value.Substring(0, value.Length - 2)
      fields(name) = value
    Next
    If Not fields.ContainsKey("upfile") OrElse Not fields.ContainsKey("id") Then Return Result(enumReturnCode.DatenFehler, "No file in the request.")
    File.WriteAllText(FilePath(fields("context"), fields("id")), fields("upfile"), New Text.UTF8Encoding(False))
    Return Result(enumReturnCode.OK, "Uploaded " & fields("id"))
  End Function

#Region "Actions this stand-in does not serve"

  Private Shared Function NotServed() As PResponse
    Return Result(enumReturnCode.SrvErrNoMatch, "Not served by the PatWinService stand-in.")
  End Function

  Public Function GenQuery(request As PQueryRequest) As PResponse Implements IWebApi.GenQuery
    Return NotServed()
  End Function

  Public Function List(firm As String, context As String, filter As String, value As String, listid As String, maxcount As String) As PResponse Implements IWebApi.List
    Return NotServed()
  End Function

  Public Function Search(firm As String, context As String, text As String, listid As String, maxcount As String) As PResponse Implements IWebApi.Search
    Return NotServed()
  End Function

  Public Function Fieldinfo(firm As String, context As String, basecontext As String, qmode As String) As PResponse Implements IWebApi.Fieldinfo
    Return NotServed()
  End Function

  Public Function Query(firm As String, id As String, maxcount As String) As PResponse Implements IWebApi.Query
    Return NotServed()
  End Function

  Public Function [New](firm As String, context As String, pattern As String) As PResponse Implements IWebApi.New
    Return NotServed()
  End Function

  Public Function Create(request As PDocumentRequest) As PResponse Implements IWebApi.Create
    Return NotServed()
  End Function

  Public Function Lock(firm As String, context As String, id As String, transid As String) As PResponse Implements IWebApi.Lock
    Return NotServed()
  End Function

  Public Function Unlock(firm As String, context As String, id As String, transid As String) As PResponse Implements IWebApi.Unlock
    Return NotServed()
  End Function

  Public Function Delete(firm As String, context As String, id As String) As PResponse Implements IWebApi.Delete
    Return NotServed()
  End Function

  Public Function DeleteFile(firm As String, context As String, id As String) As PResponse Implements IWebApi.DeleteFile
    Return NotServed()
  End Function

  Public Function Inputs(firm As String, id As String) As PWorkflowResponse Implements IWebApi.Inputs
    Return New PWorkflowResponse()
  End Function

  Public Function Execute(request As PWorkflowRequest) As PWorkflowResponse Implements IWebApi.Execute
    Return New PWorkflowResponse()
  End Function

  Public Function XmlRead(firm As String, context As String, id As String, format As String, field As String) As XResponse Implements IWebApi.XmlRead
    Return New XResponse()
  End Function

  Public Function XmlWrite(request As SelriRa.DataContract.XDocument) As XResponse Implements IWebApi.XmlWrite
    Return New XResponse()
  End Function

  Public Function XmlList(firm As String, context As String, filter As String, value As String, format As String, listid As String, maxcount As String) As XResponse Implements IWebApi.XmlList
    Return New XResponse()
  End Function

#End Region

End Class
