' Stand-in for PatWinService (the real server is not in the repo): the IPatWinServiceWCF service,
' with the login handshake, the generic query (GenQuery) on the Store, files and callbacks.
Imports System.IO
Imports System.Security.Cryptography
Imports System.ServiceModel
Imports Lib04.Common.Enums.Enums

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple, IncludeExceptionDetailInFaults:=True)>
Public Class PatWinServiceWCF
  Implements IPatWinServiceWCF

  Public Const ServerVersion As String = "1.0"
  Private Const ciMaxChunkSize As Long = 65536

  Private ReadOnly _store As Store
  Private ReadOnly _serverIdentifier As String
  Private ReadOnly _callbacks As New Dictionary(Of String, IPatWinServiceWCFCallback)

  Public Sub New(store As Store, serverIdentifier As String)
    _store = store
    _serverIdentifier = serverIdentifier
    If BaseSecuritySetting.AppSecuritySetting Is Nothing Then BaseSecuritySetting.AppSecuritySetting = New SecuritySetting()
  End Sub

#Region "Sessions"

  Private Shared Function CultureOf(request As Protocol) As String
    Return request.Headers.CultureInfo.Name
  End Function

  ''' <summary>The caller's session; also keeps the caller's callback channel for DispatchEvent.</summary>
  Private Function GetSession(request As Protocol) As SessionSetting
    Dim session = SessionManager.SessionSetting(request.Headers.SessionId)
    If session IsNot Nothing AndAlso OperationContext.Current IsNot Nothing Then
      Dim callback = OperationContext.Current.GetCallbackChannel(Of IPatWinServiceWCFCallback)()
      SyncLock _callbacks
        _callbacks(session.SessionId) = callback
      End SyncLock
    End If
    Return session
  End Function

  Public Function InitService(request As Protocol) As Protocol Implements IPatWinServiceWCF.InitService
    Dim response As New Protocol(String.Empty, CultureOf(request))
    response.Headers.Firm = request.Headers.Firm
    response.Headers.User = request.Headers.User
    response.Parameters("serverIdentifier") = _serverIdentifier

    If CBool(request.Headers("GetPublicFirmInfos", False)) Then
      Dim firm = (From row In _store.GetFirms().AsEnumerable() Where CStr(row("PKEY")) = request.Headers.Firm).FirstOrDefault()
      If firm Is Nothing Then
        response.Headers.ErrorCode = enumReturnCode.ObjectNotFound
      Else
        response.Headers("MULChars") = CStr(If(firm("MULCHARS"), "")).ToCharArray()
        response.Headers("RetypePasswordRecommended") = False
        response.Headers.ErrorCode = enumReturnCode.OK
      End If
      Return response
    End If

    ' The client sends its RSA public key AES-encrypted with the password.
    Dim password = _store.GetPassword(request.Headers.Firm, request.Headers.User)
    Dim publicKey As String = Nothing
    If password IsNot Nothing Then
      Using aes = BaseCryptoProvider.CryptoProviderFactory(enumCryptoMode.AES, password)
        If Not aes.DecryptString(request.Headers.TransferKey, publicKey) Then publicKey = Nothing
      End Using
    End If
    If publicKey Is Nothing OrElse Not publicKey.StartsWith("<RSAKeyValue>") OrElse
       CStr(request.Parameters("PasswordSignature", "")) <> CommonFunctions.GetPasswordSignature(password) Then
      response.Headers.ErrorCode = enumReturnCode.AuthenticationFailed
      response.Headers.ErrorText = "Unknown user or wrong password."
      Return response
    End If

    Dim session = SessionManager.CreateSession(request.Headers.Firm, request.Headers.User, "", "", enumCompressionMode.gZip, enumCryptoMode.AES,
                                               request.Headers.DataRepresentationMode, CStr(request.Parameters("SerializedTimeZoneInfo", Nothing)),
                                               "", 0.0, "127.0.0.1")
    Dim hashPWD = SessionSetting.GetPasswordHash(password)
    session.SetPasswordHash(hashPWD)
    ' The session key goes back AES-encrypted with the password hash, then RSA-encrypted (PKCS#1 v1.5).
    Dim encryptedKey As String = Nothing
    Using aes = BaseCryptoProvider.CryptoProviderFactory(enumCryptoMode.AES, hashPWD)
      aes.EncryptString(session.CryptoProvider.ToXmlString(), encryptedKey)
    End Using
    Using rsa As New RSACryptoServiceProvider()
      rsa.FromXmlString(publicKey)
      response.Headers.TransferKey = Convert.ToBase64String(rsa.Encrypt(Convert.FromBase64String(encryptedKey), False))
    End Using
    response.Headers.CompressionMode = session.CompressionMode
    response.Headers.CryptoMode = session.CryptoMode
    response.Headers.DataRepresentationMode = session.DataRepresentationMode
    response.Headers.UserHostAddress = "127.0.0.1"
    response.Headers.ErrorCode = If(CStr(request.Parameters("version", ServerVersion)) = ServerVersion, enumReturnCode.OK, enumReturnCode.clientToOldOrIncompatible)
    response(0) = session.SessionId
    GetSession(response)
    Return response
  End Function

  Public Function ExitService(request As Protocol) As Protocol Implements IPatWinServiceWCF.ExitService
    Dim sessionId = request.Headers.SessionId
    SyncLock _callbacks
      _callbacks.Remove(sessionId)
    End SyncLock
    SessionManager.RemoveSessionSetting(sessionId)
    Dim response As New Protocol(sessionId, CultureOf(request))
    response.Headers.ErrorCode = enumReturnCode.OK
    Return response
  End Function

  Public Function Ping(request As Protocol) As Boolean Implements IPatWinServiceWCF.Ping
    Return GetSession(request) IsNot Nothing
  End Function

  Public Function TestService(version As String) As Integer Implements IPatWinServiceWCF.TestService
    Return If(version = ServerVersion, enumReturnCode.OK, enumReturnCode.clientToOldOrIncompatible)
  End Function

  Public Function CheckPatServerConfiguration() As Integer Implements IPatWinServiceWCF.CheckPatServerConfiguration
    Return If(_store.GetFirms().Rows.Count > 0, enumReturnCode.OK, enumReturnCode.internalServerError)
  End Function

  Public Function CountOpenTransactions() As Integer Implements IPatWinServiceWCF.CountOpenTransactions
    Return _store.OpenTransactions
  End Function

  Public Sub InternalMemoryUsage(id As String) Implements IPatWinServiceWCF.InternalMemoryUsage
    Console.WriteLine("{0}: {1} bytes in use", id, GC.GetTotalMemory(False))
  End Sub

  Public Function GetMaxChunkSize() As Long Implements IPatWinServiceWCF.GetMaxChunkSize
    Return ciMaxChunkSize
  End Function

  Public Function GetRecordStructure(request As Protocol) As Protocol Implements IPatWinServiceWCF.GetRecordStructure
    Return Answer(request, Function(session, rr)
                             Dim context = rr.Request.Context(0)
                             Dim ds As New DataSet()
                             ds.Tables.Add(_store.EmptyTable(rr.Request.Firm(0), context))
                             rr.Response.AddDocuments(rr.Request.Firm(0), context, enumDocMode.NoChange, enumDocCloseEvents.AllTargetsClosed, ds, Store.MainTableName(context))
                             Return enumReturnCode.OK
                           End Function)
  End Function

  Public Function ImportCertification(request As Protocol) As Protocol Implements IPatWinServiceWCF.ImportCertification
    Return Refuse(request)
  End Function

  Public Function RegisterClientCertification(request As Protocol) As Protocol Implements IPatWinServiceWCF.RegisterClientCertification
    Return Refuse(request)
  End Function

  ''' <summary>Certificates are not kept by this server: the request is refused.</summary>
  Private Function Refuse(request As Protocol) As Protocol
    Dim response As New Protocol(request.Headers.SessionId, CultureOf(request))
    response.Headers.ErrorCode = enumReturnCode.securityAuthenticationNotAllowed
    Return response
  End Function

#End Region

#Region "GenQuery"

  ''' <summary>
  ''' Unprotects the request's DataSet, lets work fill the response and returns it protected.
  ''' </summary>
  Private Function Answer(request As Protocol, work As Func(Of SessionSetting, ReqRes, enumReturnCode)) As Protocol
    Dim response As New Protocol(request.Headers.SessionId, CultureOf(request))
    Dim session = GetSession(request)
    If session Is Nothing Then
      response.Headers.ErrorCode = enumReturnCode.SessionNotEstablished
      Return response
    End If
    Dim reqDs = TryCast(Lib02.Security.DataProtector.Unprotect(request, CStr(request.Parameters("Request", Nothing)), GetType(DataSet)), DataSet)
    If reqDs Is Nothing Then
      response.Headers.ErrorCode = enumReturnCode.DatenFehler
      Return response
    End If
    Dim rr As New ReqRes(reqDs)
    Try
      response.Headers.ErrorCode = work(session, rr)
    Catch ex As Exception
      response.Headers.ErrorCode = enumReturnCode.internalServerError
      response.Headers.ErrorText = ex.Message
    End Try
    response(0) = Lib02.Security.DataProtector.Protect(response, rr.Response.Result(session.DataRepresentationMode))
    Return response
  End Function

  Public Function GenQuery(request As Protocol) As Protocol Implements IPatWinServiceWCF.GenQuery
    Return Answer(request, Function(session, rr)
                             Dim result = enumReturnCode.OK
                             For i As Integer = 0 To rr.Request.Count - 1
                               result = RunQuery(session, rr, i)
                               If result <> enumReturnCode.OK Then Exit For
                             Next
                             Return result
                           End Function)
  End Function

  Private Function RunQuery(session As SessionSetting, rr As ReqRes, index As Integer) As enumReturnCode
    Dim firm = If(rr.Request.Firm(index), session.Firm)
    Dim context = rr.Request.Context(index)
    Dim transId = rr.Request.TransactionId(index)
    Dim query = rr.Request.Query(index)
    Dim targetContext = If(query IsNot Nothing AndAlso query.Tables.Contains("TARGETINFO"), rr.Request.TargetInfoContext(index), Nothing)
    If String.IsNullOrEmpty(targetContext) Then targetContext = context

    Select Case rr.Request.Method(index)
      Case "Ping"
        Return enumReturnCode.OK

      Case "InitFirms"
        Dim ds As New DataSet()
        ds.Tables.Add(_store.GetFirms())
        Dim galbeto As New DataTable("GALBETO")
        galbeto.Columns.Add("PKEY", GetType(String))
        For Each c In _store.GetContexts(session.Firm)
          galbeto.Rows.Add(c)
        Next
        ds.Tables.Add(galbeto)
        Dim values As New DataTable("VALUES")
        values.Columns.Add("ID", GetType(String))
        values.Columns.Add("Value", GetType(String))
        values.Rows.Add("User", session.User)
        ds.Tables.Add(values)
        rr.Response.AddDocuments(session.Firm, "PS.FIRM", enumDocMode.NoChange, enumDocCloseEvents.AllTargetsClosed, ds, "CONTENT")

      Case "InitFirmContexts"
        Dim frmo As New DataTable("FRMO")
        frmo.Columns.Add("PKEY", GetType(String))
        frmo.Columns.Add("DEFAULTLANDOCUMENT", GetType(String))
        For Each row As DataRow In _store.GetFirms().Rows
          frmo.Rows.Add(row("PKEY"), Nothing)
        Next
        Dim dsFrmo As New DataSet()
        dsFrmo.Tables.Add(frmo)
        rr.Response.AddDocuments(session.Firm, "PS.FRMO", enumDocMode.NoChange, enumDocCloseEvents.AllTargetsClosed, dsFrmo, "FRMO")
        Dim menu As New DataTable("MNPRST01")
        menu.Columns.Add("PKEY", GetType(String))
        For Each c In _store.GetContexts(session.Firm)
          menu.Rows.Add(c)
        Next
        Dim dsMenu As New DataSet()
        dsMenu.Tables.Add(menu)
        rr.Response.AddDocuments(session.Firm, "PS.NAVIGATION", enumDocMode.NoChange, enumDocCloseEvents.AllTargetsClosed, dsMenu, "MNPRST01")

      Case "GetServerInfo"
        rr.Response.AddMessage(session.Firm, "NONE", enumMessageType.Information, "PatWinService stand-in " & ServerVersion & " (" & _serverIdentifier & ")")

      Case "DoQuery", "GetRecordForUpdate"
        Dim filterList = Filters(query, targetContext)
        ' NONE.SEARCHAUTOSUGGESTATTACHMENT is a search for records with a field holding its text;
        ' it is answered as a LISTING of key and description.
        Dim search = filterList.FirstOrDefault(Function(f) f.Key = "SEARCHAUTOSUGGESTATTACHMENT")
        If search.Key IsNot Nothing Then
          Dim listing = _store.Search(transId, firm, targetContext, search.Value)
          listing.TableName = "LISTING"
          listing.Columns("PKEY").ExtendedProperties("ColFunction") = "KEY"
          listing.Columns("VALUE").ExtendedProperties("ColFunction") = "DESC"
          Dim dsList As New DataSet()
          dsList.Tables.Add(listing)
          rr.Response.AddDocuments(firm, "PS.LIST", enumDocMode.NoChange, enumDocCloseEvents.AllTargetsClosed, dsList, "LISTING")
          Exit Select
        End If
        Dim dt = _store.Query(transId, firm, targetContext, filterList)
        AddRecordDocument(rr, firm, targetContext, dt, transId)
        ' A query naming a list definition (FILTER's ListKey) is also answered as the list PS.LIST.
        If query IsNot Nothing AndAlso query.Tables.Contains(CN_FILTER) AndAlso query.Tables(CN_FILTER).ExtendedProperties.ContainsKey("ListKey") Then
          Dim ds As New DataSet()
          ds.Tables.Add(dt.Copy())
          rr.Response.AddDocuments(firm, "PS.LIST", enumDocMode.NoChange, enumDocCloseEvents.AllTargetsClosed, ds, dt.TableName)
        End If

      Case "GetTargetRecord", "GetTargetRecordForUpdate"
        Dim pKey = Filters(query).Where(Function(f) f.Key = "PKEY").Select(Function(f) f.Value).FirstOrDefault()
        Dim dt = _store.GetRecord(transId, firm, targetContext, pKey)
        If dt Is Nothing Then Return enumReturnCode.ObjectNotFound
        If rr.Request.Method(index) = "GetTargetRecordForUpdate" AndAlso Not _store.Lock(transId, firm, targetContext, pKey, session.SessionId) Then Return enumReturnCode.DatenFehler
        AddRecordDocument(rr, firm, targetContext, dt, transId)

      Case "NewRecord"
        Dim dt = _store.EmptyTable(firm, targetContext)
        Dim row = dt.NewRow()
        row("PKEY") = String.Empty
        dt.Rows.Add(row)
        AddRecordDocument(rr, firm, targetContext, dt, transId)

      Case "RequestInsert", "RequestUpdate"
        Dim dt = MainTable(query, targetContext)
        If dt Is Nothing Then Return enumReturnCode.DatenFehler
        For Each row As DataRow In dt.Rows
          If row.RowState = DataRowState.Deleted Then Continue For
          ' An update stores the row over its record; a new row of an update request is inserted.
          Dim code = If(rr.Request.Method(index) = "RequestInsert", enumReturnCode.ObjectNotFound, _store.Update(transId, firm, targetContext, row, session.SessionId))
          If code = enumReturnCode.ObjectNotFound AndAlso (rr.Request.Method(index) = "RequestInsert" OrElse row.RowState = DataRowState.Added) Then
            If row.IsNull("PKEY") OrElse CStr(row("PKEY")) = "" Then row("PKEY") = Guid.NewGuid().ToString("N")
            If Not _store.Insert(transId, firm, targetContext, row) Then Return enumReturnCode.SrvErrNoUniqueMatch
            Notify(firm, targetContext, CStr(row("PKEY")), enumEventBusAction.created)
          ElseIf code = enumReturnCode.OK Then
            Notify(firm, targetContext, CStr(row("PKEY")), enumEventBusAction.saved)
          Else
            Return code
          End If
        Next
        dt.AcceptChanges()
        AddRecordDocument(rr, firm, targetContext, dt, transId)

      Case "RequestDelete"
        For Each f In Filters(query).Where(Function(x) x.Key = "PKEY")
          If Not _store.Delete(transId, firm, targetContext, f.Value) Then Return enumReturnCode.ObjectNotFound
          Notify(firm, targetContext, f.Value, enumEventBusAction.deleted)
        Next

      Case "RemoveDBLock"
        For Each f In Filters(query).Where(Function(x) x.Key = "PKEY")
          _store.Unlock(firm, targetContext, f.Value, session.SessionId)
        Next

      Case "BeginTransaction"
        AddParams(rr, firm, "TransactionResult", GetType(Boolean), _store.BeginTransaction(CStr(Param(query, "TransId", transId))))

      Case "EndTransaction"
        Dim result = _store.EndTransaction(CStr(Param(query, "TransId", transId)), CBool(Param(query, "Rollback", False)))
        AddParams(rr, firm, "TransactionResult", GetType(Byte), CByte(result))

      Case Else
        rr.Response.AddMessage(firm, context, enumMessageType.ErrorMsg, "Unknown method " & rr.Request.Method(index))
        Return enumReturnCode.SrvErrNoMatch
    End Select
    Return enumReturnCode.OK
  End Function

  Private Shared Sub AddRecordDocument(rr As ReqRes, firm As String, context As String, dt As DataTable, transId As String)
    Dim ds As New DataSet()
    If dt.DataSet IsNot Nothing Then dt = dt.Copy()
    dt.TableName = Store.MainTableName(context)
    ds.Tables.Add(dt)
    rr.Response.AddDocuments(firm, context, enumDocMode.NoChange, enumDocCloseEvents.AllTargetsClosed, ds, dt.TableName, "PKEY", If(transId, ""))
  End Sub

  Private Shared Sub AddParams(rr As ReqRes, firm As String, name As String, type As Type, value As Object)
    Dim ds As New DataSet()
    DataFacadeRequest.AddServerParam(ds, name, type, value)
    rr.Response.AddDocuments(firm, "NONE", enumDocMode.NoChange, enumDocCloseEvents.AllTargetsClosed, ds, CN_PARAMS)
  End Sub

  Private Shared Function Param(query As DataSet, name As String, defaultValue As Object) As Object
    Dim dt = If(query Is Nothing, Nothing, query.Tables(CN_PARAMS))
    If dt Is Nothing OrElse dt.Rows.Count = 0 OrElse Not dt.Columns.Contains(name) OrElse dt.Rows(0).IsNull(name) Then Return defaultValue
    Return dt.Rows(0)(name)
  End Function

  ''' <summary>
  ''' The request's filters as (field, value): a filter named "X.PKEYEXACT" or "X.PKEY" stands for
  ''' the key, any other "X.FIELD" for that field of the record; "P6_DOVEUZ_EXACT" names field UZ of context P6.DOVE.
  ''' </summary>
  Private Shared Function Filters(query As DataSet, Optional context As String = Nothing) As List(Of KeyValuePair(Of String, String))
    Dim result As New List(Of KeyValuePair(Of String, String))
    Dim dt = If(query Is Nothing, Nothing, query.Tables(CN_FILTER))
    If dt Is Nothing Then Return result
    For Each row As DataRow In dt.Rows
      Dim name = CStr(row(0))
      Dim prefix = If(context, "").Replace("."c, "_"c)
      If prefix <> "" AndAlso name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) AndAlso name.EndsWith("_EXACT", StringComparison.OrdinalIgnoreCase) Then
        name = name.Substring(prefix.Length, name.Length - prefix.Length - "_EXACT".Length)
      End If
      name = name.Substring(name.LastIndexOf("."c) + 1)
      ' NONE.MAXROWCOUNT and NONE.SQL steer the query and name no field.
      If {"MAXROWCOUNT", "SQL"}.Contains(name.ToUpperInvariant()) Then Continue For
      If name.StartsWith("PKEY", StringComparison.OrdinalIgnoreCase) Then name = "PKEY"
      Dim raw = If(row.IsNull(2), "", CStr(row(2)))
      ' A search filter holds its text in node Value.
      Dim value = If(raw.StartsWith("<"), If((New StringHlp.StringNode(raw)).InnerValue(XN_VALUE), (New StringHlp.StringNode(raw)).InnerValue("Value")), raw)
      result.Add(New KeyValuePair(Of String, String)(name, value))
    Next
    Return result
  End Function

  ''' <summary>The record table of a write request: the context's main table, else the first table with a PKEY column.</summary>
  Private Shared Function MainTable(query As DataSet, context As String) As DataTable
    If query Is Nothing Then Return Nothing
    If query.Tables.Contains(Store.MainTableName(context)) Then Return query.Tables(Store.MainTableName(context))
    Return query.Tables.Cast(Of DataTable)().FirstOrDefault(Function(t) t.Columns.Contains("PKEY") AndAlso t.TableName <> CN_FILTER)
  End Function

#End Region

#Region "Callbacks"

  ''' <summary>Tells every logged-in client of a changed record (callback DispatchEvent).</summary>
  Private Sub Notify(firm As String, context As String, pKey As String, action As enumEventBusAction)
    Dim targets As KeyValuePair(Of String, IPatWinServiceWCFCallback)()
    SyncLock _callbacks
      targets = _callbacks.ToArray()
    End SyncLock
    Dim e As New Lib04.EventBus.EventArgs(action, Nothing, firm, context, pKey, Nothing)
    For Each target In targets
      Dim session = SessionManager.SessionSetting(target.Key)
      If session Is Nothing Then Continue For
      Try
        Dim p As New Protocol(session.SessionId, "de-DE")
        p.Parameters("e") = Lib02.Security.DataProtector.Protect(p, Lib02.Security.DataProtector.SerializeBinary(e))
        target.Value.DispatchEvent(p)
      Catch ex As Exception
        SyncLock _callbacks
          _callbacks.Remove(target.Key)
        End SyncLock
      End Try
    Next
  End Sub

#End Region

#Region "Files"

  ''' <summary>
  ''' Server-side files ("svrFile"): kept under the store's files folder by object type and id,
  ''' sent and received in chunks of at most GetMaxChunkSize bytes.
  ''' </summary>
  Public Function GenContentStreamRequest(action As IO.enumContentStreamAction, request As IO.ContentStream) As IO.ContentStream Implements IPatWinServiceWCF.GenContentStreamRequest
    If SessionManager.SessionSetting(request.SessionId) Is Nothing Then Return New IO.ContentStream(enumReturnCode.SessionNotEstablished, "No session.")
    Dim response As New IO.ContentStream(request.SessionId, request.CultureInfo) With {
      .ObjectId = request.ObjectId, .ObjectTypeId = request.ObjectTypeId, .Name = request.Name, .TransferTicket = request.TransferTicket}
    Dim fullPath = Path.Combine(_store.FilesFolder, Path.GetFileName(If(request.ObjectTypeId, "")) & "_" & Path.GetFileName(If(request.ObjectId, "")))
    Dim partPath = fullPath & "." & Path.GetFileName(If(request.TransferTicket, "")) & ".part"
    Select Case action
      Case IO.enumContentStreamAction.createDocument
        Using fs = File.Create(fullPath)
          If request.Content IsNot Nothing Then request.Content.CopyTo(fs)
        End Using
      Case IO.enumContentStreamAction.setContentStream
        Using fs As New FileStream(partPath, If(request.ChunkOffset = 0, FileMode.Create, FileMode.Open), FileAccess.Write)
          fs.Position = request.ChunkOffset
          If request.Content IsNot Nothing Then request.Content.CopyTo(fs)
        End Using
        If request.ChunkPosition = enumChunkPosition.whole OrElse request.ChunkPosition = enumChunkPosition.last Then
          If File.Exists(fullPath) Then File.Delete(fullPath)
          File.Move(partPath, fullPath)
        End If
        response.StreamLength = request.StreamLength
      Case IO.enumContentStreamAction.getContentStream
        If Not File.Exists(fullPath) Then Return New IO.ContentStream(enumReturnCode.ObjectNotFound, "File not found: " & request.ObjectId)
        Dim chunkSize = If(request.StreamLength > 0, Math.Min(request.StreamLength, ciMaxChunkSize), ciMaxChunkSize)
        Using fs = File.OpenRead(fullPath)
          Dim length = fs.Length
          Dim count = CInt(Math.Max(0, Math.Min(chunkSize, length - request.ChunkOffset)))
          Dim buffer(count - 1) As Byte
          fs.Position = request.ChunkOffset
          fs.Read(buffer, 0, count)
          Dim isLast = request.ChunkOffset + count >= length
          response.ChunkOffset = request.ChunkOffset
          response.ChunkPosition = If(request.ChunkOffset = 0, If(isLast, enumChunkPosition.whole, enumChunkPosition.first), If(isLast, enumChunkPosition.last, enumChunkPosition.middle))
          response.StreamLength = length
          response.Content = New MemoryStream(buffer)
        End Using
      Case IO.enumContentStreamAction.deleteDocument
        If Not File.Exists(fullPath) Then Return New IO.ContentStream(enumReturnCode.ObjectNotFound, "File not found: " & request.ObjectId)
        File.Delete(fullPath)
      Case Else
        Return New IO.ContentStream(New NotSupportedException("Content stream action " & action.ToString() & " is not served."))
    End Select
    Return response
  End Function

  Public Function DownloadFile(dlReq As DownloadRequest) As DownloadStream Implements IPatWinServiceWCF.DownloadFile
    Dim result As New DownloadStream With {.Filename = dlReq.Filename}
    Dim fullPath = Path.Combine(_store.FilesFolder, Path.GetFileName(dlReq.Filename))
    If SessionManager.SessionSetting(dlReq.sessionId) Is Nothing Then
      result.Result = enumReturnCode.SessionNotEstablished
    ElseIf Not File.Exists(fullPath) Then
      result.Result = enumReturnCode.ObjectNotFound
    Else
      result.DataStream = New MemoryStream(File.ReadAllBytes(fullPath))
    End If
    Return result
  End Function

  Public Sub UploadFile(filestream As UploadStream) Implements IPatWinServiceWCF.UploadFile
    Throw New NotSupportedException()
  End Sub

#End Region

End Class
