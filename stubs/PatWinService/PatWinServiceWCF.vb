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
                             rr.Response.AddDocuments(rr.Request.Firm(0), context, enumDocMode.NoChange, enumDocCloseEvents.AllTargetsClosed, _store.EmptyRecord(rr.Request.Firm(0), context), Store.MainTableName(context))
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
    Dim initFirmContexts As Boolean = False
    Dim response = Answer(request, Function(session, rr)
                                     Dim result = enumReturnCode.OK
                                     For i As Integer = 0 To rr.Request.Count - 1
                                       initFirmContexts = initFirmContexts OrElse rr.Request.Method(i) = "InitFirmContexts"
                                       result = RunQuery(session, rr, i)
                                       If result <> enumReturnCode.OK Then Exit For
                                     Next
                                     Return result
                                   End Function)
    If initFirmContexts AndAlso response.Headers.ErrorCode = enumReturnCode.OK Then AddUserInfos(response)
    Return response
  End Function

  ''' <summary>
  ''' The user's password data (record PS.USERPSWD with its variables) and the paths of the firm
  ''' (records PS.USERPATH), as the headers the client imports after InitFirmContexts.
  ''' </summary>
  Private Sub AddUserInfos(response As Protocol)
    Dim session = SessionManager.SessionSetting(response.Headers.SessionId)
    Dim userPswd = _store.GetRecord(Nothing, session.Firm, "PS.USERPSWD", session.User)
    If userPswd IsNot Nothing Then
      IO.UserPasswordInfo.Service.Singleton.UpdateUserPasswordInfos(session.Firm, userPswd)
      response.Headers.UserPasswordInfo = IO.UserPasswordInfo.Service.Singleton.Export(session.Firm, session.User, session.SessionId)
    End If
    IO.UserPathInfo.Service.Singleton.Remove(session.Firm)
    IO.UserPathInfo.Service.Singleton.UpdateUserPathInfos(session.Firm, _store.Query(Nothing, session.Firm, "PS.USERPATH", New List(Of KeyValuePair(Of String, String()))).Tables("USERPATH"))
    response.Headers.UserPathInfos = IO.UserPathInfo.Service.Singleton.Export(session.Firm, session.User, IO.UserPathInfo.csUnspecificCriteria, IO.UserPathInfo.csUnspecificCriteria, session.SessionId)
  End Sub

  ''' <summary>The storage of new documents: the first storage of the firm's first user path (PATHBER, ids of 3 characters).</summary>
  Private Function DefaultStorageId(firm As String) As String
    Dim paths = _store.Query(Nothing, firm, "PS.USERPATH", New List(Of KeyValuePair(Of String, String()))).Tables("USERPATH")
    Dim pathBer = If(paths.Rows.Count = 0 OrElse Not paths.Columns.Contains("PATHBER"), Nothing, TryCast(paths.Rows(0)("PATHBER"), String))
    Dim storages As New StringHlp.Bereich(3, pathBer)
    Return If(storages.Count = 0, Nothing, storages.ItemId(0))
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
        Dim filterList As List(Of KeyValuePair(Of String, String()))
        Try
          filterList = Filters(query, targetContext)
        Catch ex As NotSupportedException
          rr.Response.AddMessage(firm, targetContext, enumMessageType.ErrorMsg, ex.Message)
          Return enumReturnCode.SrvErrNoMatch
        End Try
        ' NONE.SEARCHAUTOSUGGESTATTACHMENT and NONE.MININGSERVICE search for records with a field
        ' holding their text; they are answered as a LISTING of key and description.
        Dim search = filterList.FirstOrDefault(Function(f) f.Key = "SEARCHAUTOSUGGESTATTACHMENT" OrElse f.Key = "MININGSERVICE")
        If search.Key IsNot Nothing Then
          Dim listing = _store.Search(transId, firm, targetContext, search.Value(0))
          listing.TableName = "LISTING"
          listing.Columns("PKEY").ExtendedProperties("ColFunction") = "KEY"
          listing.Columns("VALUE").ExtendedProperties("ColFunction") = "DESC"
          AddList(rr, firm, targetContext, listing)
          Exit Select
        End If
        Dim ds = _store.Query(transId, firm, targetContext, filterList)
        ' A query with its own list fields (FILTER's ListDef) is answered with the list only.
        Dim listDef = If(query IsNot Nothing AndAlso query.Tables.Contains(CN_FILTER), TryCast(query.Tables(CN_FILTER).ExtendedProperties("ListDef"), String), Nothing)
        If listDef IsNot Nothing Then
          Using ms As New MemoryStream(Convert.FromBase64String(listDef))
            AddList(rr, firm, targetContext, Listing(ds.Tables(Store.MainTableName(targetContext)), CType(Lib02.Security.DataProtector.Inflate(ms), Lib04.Query.QueryDescriptor)))
          End Using
          Exit Select
        End If
        ' Otherwise with the records and their list PS.LIST in the context's default list: the
        ' fields of the main table, the key also as ID.
        AddRecordDocument(rr, firm, targetContext, ds, transId)
        Dim defaultListing = ds.Tables(Store.MainTableName(targetContext)).Copy()
        defaultListing.TableName = "LISTING"
        defaultListing.Columns("PKEY").ExtendedProperties("ColFunction") = "KEY"
        If Not defaultListing.Columns.Contains("ID") Then
          defaultListing.Columns.Add("ID", GetType(String))
          For Each row As DataRow In defaultListing.Rows
            row("ID") = row("PKEY")
          Next
        End If
        AddList(rr, firm, targetContext, defaultListing)

      Case "GetPatternSearchServiceResult"
        ' The records of the context holding the pattern (case ignored; * stands for any
        ' characters of a word, ? for one), as where it is found: the key, start and length of each
        ' hit in the first field that holds it, for at most maxCount records (0: all).
        Dim pattern As New Text.RegularExpressions.Regex(Text.RegularExpressions.Regex.Escape(CStr(Param(query, "textfield", ""))).Replace("\*", "\S*").Replace("\?", "\S"), Text.RegularExpressions.RegexOptions.IgnoreCase)
        Dim maxCount = CInt(Param(query, "maxCount", 0))
        Dim searchResult As New DataTable("SEARCHRESULT")
        searchResult.Columns.Add("PKEY", GetType(String))
        searchResult.Columns.Add("STARTINDEX", GetType(Integer))
        searchResult.Columns.Add("LENGTH", GetType(Integer))
        Dim records = _store.Query(transId, firm, targetContext, New List(Of KeyValuePair(Of String, String()))).Tables(Store.MainTableName(targetContext))
        Dim found = 0
        For Each record As DataRow In records.Rows
          If maxCount > 0 AndAlso found >= maxCount Then Exit For
          Dim hits = records.Columns.Cast(Of DataColumn)().Select(Function(c) pattern.Matches(Convert.ToString(record(c), Globalization.CultureInfo.InvariantCulture))).FirstOrDefault(Function(m) m.Count > 0)
          If hits Is Nothing Then Continue For
          found += 1
          For Each hit As Text.RegularExpressions.Match In hits
            searchResult.Rows.Add(record("PKEY"), hit.Index, hit.Length)
          Next
        Next
        Dim dsSearch As New DataSet()
        dsSearch.Tables.Add(searchResult)
        rr.Response.AddDocuments(firm, targetContext, enumDocMode.NoChange, enumDocCloseEvents.AllTargetsClosed, dsSearch, "SEARCHRESULT")

      Case "GetTargetRecord", "GetTargetRecordForUpdate"
        Dim pKey = Filters(query).Where(Function(f) f.Key = "PKEY").Select(Function(f) f.Value(0)).FirstOrDefault()
        Dim ds = _store.GetRecord(transId, firm, targetContext, pKey)
        If ds Is Nothing Then Return enumReturnCode.ObjectNotFound
        If rr.Request.Method(index) = "GetTargetRecordForUpdate" AndAlso Not _store.Lock(transId, firm, targetContext, pKey, session.SessionId) Then Return enumReturnCode.DatenFehler
        AddRecordDocument(rr, firm, targetContext, ds, transId)

      Case "NewRecord"
        ' A blank record: the context's tables without rows, the client adds the main row. Only
        ' where the server fills in values does the main row come with them: a new document gets
        ' its file name on the server's storage (VERBDATEI), kept with the extension of its original name.
        Dim ds = _store.EmptyRecord(firm, targetContext)
        Dim table = ds.Tables(Store.MainTableName(targetContext))
        If table.Columns.Contains("VERBDATEI") AndAlso table.Columns.Contains("VERZID") Then
          Dim row = table.NewRow()
          row("PKEY") = String.Empty
          Dim originalFileName = CStr(Param(query, "OriginalFileName", ""))
          row("VERBDATEI") = Guid.NewGuid().ToString("N") & Path.GetExtension(originalFileName)
          row("VERZID") = DefaultStorageId(firm)
          If originalFileName <> "" AndAlso row.Table.Columns.Contains("ORIGINALFILENAME") Then row("ORIGINALFILENAME") = originalFileName
          table.Rows.Add(row)
        End If
        AddRecordDocument(rr, firm, targetContext, ds, transId)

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
            Notify(firm, targetContext, CStr(row("PKEY")), enumEventBusAction.CreateDocument)
          ElseIf code = enumReturnCode.OK Then
            Notify(firm, targetContext, CStr(row("PKEY")), enumEventBusAction.UpdateDocument)
          Else
            Return code
          End If
        Next
        dt.AcceptChanges()
        ' The answer holds the records as stored.
        Dim answer As DataSet = Nothing
        For Each row As DataRow In dt.Rows
          Dim stored = _store.GetRecord(transId, firm, targetContext, CStr(row("PKEY")))
          If answer Is Nothing Then answer = stored Else answer.Merge(stored, False, MissingSchemaAction.Add)
        Next
        AddRecordDocument(rr, firm, targetContext, If(answer, _store.EmptyRecord(firm, targetContext)), transId)

      Case "RequestDelete"
        For Each f In Filters(query).Where(Function(x) x.Key = "PKEY")
          If Not _store.Delete(transId, firm, targetContext, f.Value(0)) Then Return enumReturnCode.ObjectNotFound
          Notify(firm, targetContext, f.Value(0), enumEventBusAction.DocumentDeleted)
        Next

      Case "RemoveDBLock"
        For Each f In Filters(query).Where(Function(x) x.Key = "PKEY")
          _store.Unlock(firm, targetContext, f.Value(0), session.SessionId)
        Next

      Case "AnswerValidationRequests"
        ' The requests a model document's validation collects (the client's IHost hands its collectors on): its references
        ' and its lookups, as ObroFen streams them out, go back with their answers.
        Dim answers As New DataSet()
        For Each name In {"requestCollector", "knnnRequestCollector"}
          Dim requests = TryCast(Param(query, name, Nothing), Byte())
          If requests Is Nothing Then Continue For
          DataFacadeRequest.AddServerParam(answers, name, GetType(Byte()), If(name = "requestCollector", ValidationRequests.AnswerReferences(_store, firm, requests), ValidationRequests.AnswerLookups(_store, firm, requests)))
        Next
        rr.Response.AddDocuments(firm, "NONE", enumDocMode.NoChange, enumDocCloseEvents.AllTargetsClosed, answers, CN_PARAMS)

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

  Private Shared Sub AddRecordDocument(rr As ReqRes, firm As String, context As String, ds As DataSet, transId As String)
    rr.Response.AddDocuments(firm, context, enumDocMode.NoChange, enumDocCloseEvents.AllTargetsClosed, ds, Store.MainTableName(context), "PKEY", If(transId, ""))
  End Sub

  ''' <summary>
  ''' Answers the list PS.LIST: one document whose main row is the TARGETINFO naming firm and
  ''' context, with the table LISTING (so that an empty list is a document too).
  ''' </summary>
  Private Shared Sub AddList(rr As ReqRes, firm As String, context As String, listing As DataTable)
    Dim ds As New DataSet()
    ds.Tables.Add(listing)
    DataFacade.AddTargetInfo(ds, firm, context)
    rr.Response.AddDocuments(firm, "PS.LIST", enumDocMode.NoChange, enumDocCloseEvents.AllTargetsClosed, ds, "TARGETINFO")
  End Sub

  ''' <summary>
  ''' The list of the records in the list fields of a query descriptor: a field's column is named by
  ''' its caption, else by its FieldName; it holds its Constant, else the record's FieldName field,
  ''' else the record's key. A field's function (KEY, DESC, ...) goes into the column's ColFunction.
  ''' </summary>
  Private Shared Function Listing(records As DataTable, descriptor As Lib04.Query.QueryDescriptor) As DataTable
    Dim listingTable As New DataTable("LISTING")
    Dim fields As New List(Of Tuple(Of DataColumn, Dictionary(Of String, String)))
    For Each item In descriptor.ListItems
      Dim params = XElement.Parse(If(item.LfldParams, "<main />")).Elements().Where(Function(e) String.Equals(e.Name.LocalName, "Item", StringComparison.OrdinalIgnoreCase)).ToDictionary(Function(e) CStr(e.Element("Identifier")), Function(e) CStr(e.Element("Value")))
      Dim name = If(Not String.IsNullOrEmpty(item.Caption), item.Caption, If(params.ContainsKey("FieldName"), params("FieldName"), "PKEY"))
      If listingTable.Columns.Contains(name) Then Continue For
      Dim column = listingTable.Columns.Add(name, GetType(String))
      If Not String.IsNullOrEmpty(item.Function) Then column.ExtendedProperties("ColFunction") = item.Function
      fields.Add(Tuple.Create(column, params))
    Next
    For Each record As DataRow In records.Rows
      Dim row = listingTable.NewRow()
      For Each field In fields
        Dim params = field.Item2
        If params.ContainsKey("Constant") Then
          row(field.Item1) = params("Constant")
        ElseIf params.ContainsKey("FieldName") Then
          If records.Columns.Contains(params("FieldName")) Then row(field.Item1) = Convert.ToString(record(params("FieldName")), Globalization.CultureInfo.InvariantCulture)
        Else
          row(field.Item1) = record("PKEY")
        End If
      Next
      listingTable.Rows.Add(row)
    Next
    Return listingTable
  End Function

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
  ''' The request's filters as (field, values matched by any): a filter named "X.PKEYEXACT" or "X.PKEY"
  ''' stands for the key, "NONE.PKEYS" for a list of keys, "NONE.SQL" for conditions
  ''' "{A:context}.FIELD = 'value'" joined by AND, any other "X.FIELD" for that field of the record;
  ''' "P6_DOVEUZ_EXACT" names field UZ of context P6.DOVE. Other SQL is not served (NotSupportedException).
  ''' </summary>
  Private Shared Function Filters(query As DataSet, Optional context As String = Nothing) As List(Of KeyValuePair(Of String, String()))
    Dim result As New List(Of KeyValuePair(Of String, String()))
    Dim dt = If(query Is Nothing, Nothing, query.Tables(CN_FILTER))
    If dt Is Nothing Then Return result
    For Each row As DataRow In dt.Rows
      Dim name = CStr(row(0))
      Dim prefix = If(context, "").Replace("."c, "_"c)
      If prefix <> "" AndAlso name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) AndAlso name.EndsWith("_EXACT", StringComparison.OrdinalIgnoreCase) Then
        name = name.Substring(prefix.Length, name.Length - prefix.Length - "_EXACT".Length)
      End If
      name = name.Substring(name.LastIndexOf("."c) + 1)
      ' NONE.MAXROWCOUNT steers the query and names no field.
      If name.ToUpperInvariant() = "MAXROWCOUNT" Then Continue For
      Dim raw = If(row.IsNull(2), "", CStr(row(2)))
      ' A search filter holds its text in node Value.
      Dim value = If(raw.StartsWith("<"), If((New StringHlp.StringNode(raw)).InnerValue(XN_VALUE), (New StringHlp.StringNode(raw)).InnerValue("Value")), raw)
      Select Case name.ToUpperInvariant()
        Case "PKEYS"
          result.Add(New KeyValuePair(Of String, String())("PKEY", ContextSpecific.Filter.StaticFilters.XmlToPKeys(value)))
        Case "SQL"
          If String.IsNullOrWhiteSpace(value) Then Continue For
          For Each condition In Text.RegularExpressions.Regex.Split(value.Trim(), "\s+AND\s+", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim match = Text.RegularExpressions.Regex.Match(condition, "^\{A:[^}]+\}\.(\w+)\s*=\s*'((?:[^']|'')*)'$")
            If Not match.Success Then Throw New NotSupportedException("SQL filter not served: " & value)
            result.Add(New KeyValuePair(Of String, String())(match.Groups(1).Value, {match.Groups(2).Value.Replace("''", "'")}))
          Next
        Case Else
          If name.StartsWith("PKEY", StringComparison.OrdinalIgnoreCase) Then name = "PKEY"
          result.Add(New KeyValuePair(Of String, String())(name, {value}))
      End Select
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
        Dim notification As New Protocol(session.SessionId, "de-DE")
        notification.Parameters("e") = Lib02.Security.DataProtector.Protect(notification, Lib02.Security.DataProtector.SerializeBinary(e))
        target.Value.DispatchEvent(notification)
      Catch ex As Exception
        SyncLock _callbacks
          _callbacks.Remove(target.Key)
        End SyncLock
      End Try
    Next
  End Sub

#End Region

#Region "Files"

  ''' <summary>The keys (type_id) of the documents checked out, with the user (firm\user) that holds each.</summary>
  Private ReadOnly _checkedOut As New Dictionary(Of String, String)

  ''' <summary>
  ''' Server-side files ("svrFile"): kept under the store's files folder by object type and id (or
  ''' by a document's context and file name, its Detail), sent and received in chunks of at most
  ''' GetMaxChunkSize bytes. The file is the latest checked-in version, "file;1", "file;2", ... the
  ''' earlier ones. A check-out copies the latest version into the user's working copy "file;pwc",
  ''' which the user's writes change and reads see; a check-in makes it the latest version, a cancel
  ''' drops it. No other user writes a document while it is checked out.
  ''' </summary>
  Public Function GenContentStreamRequest(action As IO.enumContentStreamAction, request As IO.ContentStream) As IO.ContentStream Implements IPatWinServiceWCF.GenContentStreamRequest
    Dim session = SessionManager.SessionSetting(request.SessionId)
    If session Is Nothing Then Return New IO.ContentStream(enumReturnCode.SessionNotEstablished, "No session.")
    Dim detail = request.Detail
    Dim response As New IO.ContentStream(request.SessionId, request.CultureInfo) With {
      .ObjectId = request.ObjectId, .ObjectTypeId = request.ObjectTypeId, .Name = If(request.Name, detail?.Name), .TransferTicket = request.TransferTicket, .Detail = detail}
    Dim typeId = If(detail Is Nothing, request.ObjectTypeId, detail.Context)
    Dim objectId = If(detail Is Nothing, request.ObjectId, detail.ObjectId)
    ' A record named by type and key stands for its file (VERBDATEI).
    Dim record = If(detail Is Nothing AndAlso Not String.IsNullOrEmpty(typeId) AndAlso Not String.IsNullOrEmpty(objectId), _store.GetRecord(Nothing, session.Firm, typeId, objectId), Nothing)
    Dim mainRow = If(record Is Nothing, Nothing, record.Tables(Store.MainTableName(typeId)).AsEnumerable().FirstOrDefault())
    If mainRow IsNot Nothing AndAlso mainRow.Table.Columns.Contains("VERBDATEI") AndAlso Not mainRow.IsNull("VERBDATEI") Then objectId = CStr(mainRow("VERBDATEI"))
    Dim key = Path.GetFileName(If(typeId, "")) & "_" & Path.GetFileName(If(objectId, ""))
    Dim fullPath = Path.Combine(_store.FilesFolder, key)
    Dim partPath = fullPath & "." & Path.GetFileName(If(request.TransferTicket, "")) & ".part"
    Dim pwcPath = fullPath & ";pwc"
    Dim user = session.Firm & "\" & session.User
    SyncLock _checkedOut
      Dim holder As String = Nothing
      _checkedOut.TryGetValue(key, holder)
      If holder IsNot Nothing AndAlso holder <> user AndAlso action <> IO.enumContentStreamAction.getAllVersions AndAlso action <> IO.enumContentStreamAction.getContentStream AndAlso
         action <> IO.enumContentStreamAction.getObject AndAlso action <> IO.enumContentStreamAction.getRenditions AndAlso action <> IO.enumContentStreamAction.isPrivateWorkingCopy AndAlso
         action <> IO.enumContentStreamAction.refreshIsPrivateWorkingCopy Then
        Return New IO.ContentStream(enumReturnCode.DatenFehler, "Checked out by " & holder & ": " & key)
      End If
      ' The holder's reads of the document (its version series) see the working copy.
      Dim readPath = If(holder = user AndAlso (detail Is Nothing OrElse detail.IsVersionSeriesId) AndAlso File.Exists(pwcPath), pwcPath, fullPath)
      If action <> IO.enumContentStreamAction.createDocument AndAlso action <> IO.enumContentStreamAction.setContentStream AndAlso Not File.Exists(fullPath) Then
        Return New IO.ContentStream(enumReturnCode.ObjectNotFound, "File not found: " & key)
      End If
      Select Case action
        Case IO.enumContentStreamAction.createDocument
          Using fs = File.Create(fullPath)
            If request.Content IsNot Nothing Then request.Content.CopyTo(fs)
          End Using
          response.StreamLength = New FileInfo(fullPath).Length
          response.CreationDate = Date.Now
        Case IO.enumContentStreamAction.checkOut
          ' A new check-out starts from the latest version; the holder's own keeps its working copy.
          If holder Is Nothing OrElse Not File.Exists(pwcPath) Then File.Copy(fullPath, pwcPath, True)
          _checkedOut(key) = user
          response.StreamLength = New FileInfo(pwcPath).Length
          response.LastModificationDate = File.GetLastWriteTime(pwcPath)
        Case IO.enumContentStreamAction.checkIn, IO.enumContentStreamAction.cancelCheckOut, IO.enumContentStreamAction.finalizeMovement
          ' A move ends as a check-in when it succeeded, else as a cancel.
          Dim keep = action = IO.enumContentStreamAction.checkIn OrElse (action = IO.enumContentStreamAction.finalizeMovement AndAlso CBool(If(request.ExtendedProperty("success"), False)))
          If holder = user AndAlso File.Exists(pwcPath) Then
            If keep Then
              Dim earlier = EarlierVersions(fullPath)
              File.Move(fullPath, fullPath & ";" & (If(earlier.Count = 0, 0, VersionNumber(fullPath, earlier.Last())) + 1))
              File.Move(pwcPath, fullPath)
            Else
              File.Delete(pwcPath)
            End If
          End If
          _checkedOut.Remove(key)
          response.StreamLength = New FileInfo(fullPath).Length
          response.LastModificationDate = File.GetLastWriteTime(fullPath)
        Case IO.enumContentStreamAction.isPrivateWorkingCopy, IO.enumContentStreamAction.refreshIsPrivateWorkingCopy
          If holder <> user Then Return New IO.ContentStream(enumReturnCode.ObjectNotFound, "Not checked out: " & key)
        Case IO.enumContentStreamAction.getObject
          response.StreamLength = New FileInfo(readPath).Length
          response.CreationDate = File.GetCreationTime(fullPath)
          response.LastModificationDate = File.GetLastWriteTime(readPath)
          If response.Name Is Nothing Then response.Name = If(detail?.ObjectId, request.ObjectId)
        Case IO.enumContentStreamAction.setContentStream
          Using fs As New FileStream(partPath, If(request.ChunkOffset = 0, FileMode.Create, FileMode.Open), FileAccess.Write)
            fs.Position = request.ChunkOffset
            If request.Content IsNot Nothing Then request.Content.CopyTo(fs)
          End Using
          If request.ChunkPosition = enumChunkPosition.whole OrElse request.ChunkPosition = enumChunkPosition.last Then
            ' The holder writes the working copy; a document nobody holds is written as it is stored.
            Dim target = If(holder = user, pwcPath, fullPath)
            If File.Exists(target) Then File.Delete(target)
            File.Move(partPath, target)
          End If
          response.StreamLength = request.StreamLength
        Case IO.enumContentStreamAction.getContentStream
          ' The server keeps no renditions (further streams of a document).
          If request.ExtendedProperty("streamId") IsNot Nothing Then Return New IO.ContentStream(enumReturnCode.ObjectNotFound, "Rendition not found: " & CStr(request.ExtendedProperty("streamId")))
          Dim chunkSize = If(request.StreamLength > 0, Math.Min(request.StreamLength, ciMaxChunkSize), ciMaxChunkSize)
          Using fs = File.OpenRead(readPath)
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
        Case IO.enumContentStreamAction.getRenditions
          response.Renditions = {}
        Case IO.enumContentStreamAction.getAllVersions
          ' While the document is checked out its working copy (the version series) first, then
          ' the latest version and the earlier ones, newest first, each named by its own id.
          Dim paths = EarlierVersions(fullPath)
          paths.Add(fullPath)
          If holder IsNot Nothing AndAlso File.Exists(pwcPath) Then paths.Add(pwcPath)
          paths.Reverse()
          Dim versions As New List(Of IO.ContentStream)
          For Each versionPath In paths
            Dim isVersionSeriesId = versionPath = pwcPath
            Dim isEarlier = Not isVersionSeriesId AndAlso versionPath <> fullPath
            Dim version As New IO.ContentStream(request.SessionId, request.CultureInfo) With {
              .ObjectId = If(isEarlier, objectId & versionPath.Substring(fullPath.Length), request.ObjectId), .ObjectTypeId = request.ObjectTypeId, .Name = response.Name, .IsVersionSeriesId = isVersionSeriesId}
            If detail IsNot Nothing Then version.Detail = detail.Copy(New Dictionary(Of String, Object) From {{"isVersionSeriesId", isVersionSeriesId}, {"ObjectId", If(isEarlier, version.ObjectId, detail.ObjectId)}})
            Dim info As New FileInfo(versionPath)
            version.StreamLength = info.Length
            version.CreationDate = info.CreationTime
            version.LastModificationDate = info.LastWriteTime
            versions.Add(version)
          Next
          response.StreamLength = New FileInfo(readPath).Length
          response.AllVersions = versions.ToArray()
        Case IO.enumContentStreamAction.deleteDocument
          If CBool(If(request.ExtendedProperty("allVersions"), True)) Then
            For Each versionPath In EarlierVersions(fullPath).Concat({pwcPath, fullPath})
              If File.Exists(versionPath) Then File.Delete(versionPath)
            Next
            _checkedOut.Remove(key)
          ElseIf readPath = pwcPath Then
            File.Delete(pwcPath)
            _checkedOut.Remove(key)
          Else
            File.Delete(fullPath)
          End If
        Case IO.enumContentStreamAction.renameResource
          ' The document keeps its versions, working copy and check-out under the new name.
          Dim name = CStr(request.ExtendedProperty("name"))
          Dim newKey = Path.GetFileName(If(typeId, "")) & "_" & Path.GetFileName(If(name, ""))
          Dim newPath = Path.Combine(_store.FilesFolder, newKey)
          If newPath <> fullPath Then
            If String.IsNullOrEmpty(name) OrElse File.Exists(newPath) Then Return New IO.ContentStream(enumReturnCode.DatenFehler, "Cannot rename " & key & " to " & newKey & ".")
            For Each versionPath In EarlierVersions(fullPath).Concat({pwcPath, fullPath})
              If File.Exists(versionPath) Then File.Move(versionPath, newPath & versionPath.Substring(fullPath.Length))
            Next
            If _checkedOut.Remove(key) Then _checkedOut(newKey) = holder
            ' The records that name the file (VERBDATEI) name it by its new name.
            Dim mainTable = Store.MainTableName(typeId)
            For Each named As DataRow In _store.Query(Nothing, session.Firm, typeId, New List(Of KeyValuePair(Of String, String())) From {New KeyValuePair(Of String, String())("VERBDATEI", {objectId})}).Tables(mainTable).Rows
              Dim stored = _store.GetRecord(Nothing, session.Firm, typeId, CStr(named("PKEY"))).Tables(mainTable).Rows(0)
              stored("VERBDATEI") = name
              _store.Update(Nothing, session.Firm, typeId, stored, request.SessionId)
            Next
          End If
          response.ObjectId = name
          response.Name = name
          If detail IsNot Nothing Then response.Detail = detail.Copy(New Dictionary(Of String, Object) From {{"ObjectId", name}, {"OriginalObjectId", name}, {"Name", name}})
        Case Else
          Return New IO.ContentStream(New NotSupportedException("Content stream action " & action.ToString() & " is not served."))
      End Select
    End SyncLock
    Return response
  End Function

  ''' <summary>The earlier versions of a stored file ("file;1", "file;2", ...), oldest first.</summary>
  Private Shared Function EarlierVersions(fullPath As String) As List(Of String)
    Dim number As Integer
    Return Directory.GetFiles(Path.GetDirectoryName(fullPath), Path.GetFileName(fullPath) & ";*").
      Where(Function(p) Integer.TryParse(p.Substring(fullPath.Length + 1), number)).
      OrderBy(Function(p) VersionNumber(fullPath, p)).ToList()
  End Function

  Private Shared Function VersionNumber(fullPath As String, versionPath As String) As Integer
    Return Integer.Parse(versionPath.Substring(fullPath.Length + 1))
  End Function

  ''' <summary>
  ''' The stored name of an external resource: "ext_", the name of the first table of its DataSet
  ''' and the key (PKEY) of that table's first row.
  ''' </summary>
  Private Shared Function ExternalResourceName(ds As DataSet) As String
    Dim table = If(ds Is Nothing OrElse ds.Tables.Count = 0, Nothing, ds.Tables(0))
    If table Is Nothing OrElse table.Rows.Count = 0 OrElse Not table.Columns.Contains("PKEY") Then Return Nothing
    Return "ext_" & Path.GetFileName(table.TableName) & "_" & Path.GetFileName(CStr(table.Rows(0)("PKEY")))
  End Function

  ''' <summary>
  ''' A file of the files folder (by Filename) or an uploaded external resource (by dsExtRes), sent
  ''' in parts of GetMaxChunkSize bytes: Part 0 or 1 is the first.
  ''' </summary>
  Public Function DownloadFile(dlReq As DownloadRequest) As DownloadStream Implements IPatWinServiceWCF.DownloadFile
    Dim name = If(dlReq.dsExtRes Is Nothing, Path.GetFileName(If(dlReq.Filename, "")), ExternalResourceName(dlReq.dsExtRes))
    Dim result As New DownloadStream With {.Filename = name}
    Dim fullPath = Path.Combine(_store.FilesFolder, If(name, ""))
    If dlReq.dsExtRes IsNot Nothing AndAlso SessionManager.SessionSetting(dlReq.sessionId) Is Nothing Then
      result.Result = enumReturnCode.SessionNotEstablished
    ElseIf String.IsNullOrEmpty(name) OrElse Not File.Exists(fullPath) Then
      result.Result = enumReturnCode.ObjectNotFound
    Else
      Using fs = File.OpenRead(fullPath)
        result.Parts = CInt(Math.Max(1, (fs.Length + ciMaxChunkSize - 1) \ ciMaxChunkSize))
        result.CurrentPart = Math.Min(Math.Max(1, dlReq.Part), result.Parts)
        fs.Position = (result.CurrentPart - 1) * ciMaxChunkSize
        Dim buffer(CInt(Math.Min(ciMaxChunkSize, fs.Length - fs.Position)) - 1) As Byte
        fs.Read(buffer, 0, buffer.Length)
        result.DataStream = New MemoryStream(buffer)
      End Using
    End If
    Return result
  End Function

  ''' <summary>
  ''' Receives an external resource in its parts (UploadGuid ties them together); after the last
  ''' part it is stored under its ExternalResourceName.
  ''' </summary>
  Public Sub UploadFile(filestream As UploadStream) Implements IPatWinServiceWCF.UploadFile
    If SessionManager.SessionSetting(filestream.SessionId) Is Nothing Then Throw New FaultException("No session.")
    Dim name = ExternalResourceName(filestream.ExternalResourceInfo)
    If name Is Nothing Then Throw New FaultException("The external resource names no record (table with PKEY).")
    Dim partPath = Path.Combine(_store.FilesFolder, "upload_" & Path.GetFileName(If(filestream.UploadGuid, "")) & ".part")
    Using fs As New FileStream(partPath, If(filestream.CurrentPart <= 1, FileMode.Create, FileMode.Append), FileAccess.Write)
      If filestream.DataStream IsNot Nothing Then filestream.DataStream.CopyTo(fs)
    End Using
    If filestream.CurrentPart >= filestream.Parts Then
      Dim fullPath = Path.Combine(_store.FilesFolder, name)
      If File.Exists(fullPath) Then File.Delete(fullPath)
      File.Move(partPath, fullPath)
    End If
  End Sub

#End Region

End Class
