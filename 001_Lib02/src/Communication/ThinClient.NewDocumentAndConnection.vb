' Manages the client side of a server connection and wraps the document, list, savepoint and
' resource requests sent over it. OpenConnectionCore and Reconnect build a connection from the
' stored factory, swap it in as _serverConnection and record the outcome in _connectionState. When
' that state is ok, ReadConnectionInfo caches firm data, context rows, the navigation menu and
' FRMO data from GenQueryCore replies. Most public request methods build a Command object for this
' client and invoke it at once. NewDocument can loop through server-sent template listings before
' filling in the document, and UpdateDocument checks that there is exactly one main row and raises
' a local BeforeUpdate event before sending.
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions
Imports Lib02.Common.Generic
Imports Lib02.Communication.IO
Imports Lib02.Security
Imports PatConstants

Namespace Communication
    Partial Public Class ThinClient
        Implements IDisposable


        ''' <summary>
        ''' Rejects a context that converts to no ObjectTypeId, or an empty key, by returning the
        ''' exception, which becomes a failed Response. Otherwise it forwards to the overload that
        ''' takes the typed context.
        ''' </summary>
        Public Function GetResourceProvider(context As String, pKey As String) As Response(Of Communication.IO.ResourceProvider)
            Dim ctx As ObjectTypeId = context
            If ctx Is Nothing Then Return New ArgumentNullException("context", GetType(ThinClient).FullName & ".GetResourceProvider(): context not valid: '" & context & "'.")
            If String.IsNullOrEmpty(pKey) Then Return New ArgumentNullException("pKey", GetType(ThinClient).FullName & ".GetResourceProvider(): pKey MUST NOT be null.")
            Return GetResourceProvider(ctx, pKey, Nothing, Nothing)
        End Function

        Public Function GetServiceUri() As String
            Return _serviceUri
        End Function

        ''' <summary>
        ''' The two names differ only in the version postfix: product X gives file name "X.msi" and
        ''' resource "X-LTS2304-R5.msi" when VersionPostfix yields "-LTS2304-R5". The resource is
        ''' read from the PO.XDOC context of the current firm, in category SETUP.
        ''' </summary>
        Public Function GetSetup(product As enumTelteriaClientProgram) As ContentStream
            Dim filename As String = product.ToString & "." & GetSetupFileExtension(product)
            Dim resource As String = $"{product.ToString}{VersionPostfix}.{GetSetupFileExtension(product)}"

            Dim resInfo As New ResourceInfo(Identity.Firm, "PO.XDOC", Nothing, filename, filename, False, resource, Nothing, "SETUP", Nothing, "application/octet-stream")
            ' Reads the content stream straight from the Success part of the response.
            Return GetResourceProvider(resInfo, Nothing, Nothing).Success.GetContentStream
        End Function
        ''' <summary>
        ''' Returns "msi" for every product value.
        ''' </summary>
        Private Function GetSetupFileExtension(product As enumTelteriaClientProgram) As String
            Return "msi"
        End Function

        ''' <summary>
        ''' Runs a query over context with one raw SQL filter item and one listing field for each
        ''' name passed in. It returns the first table of the first document, or Nothing when the
        ''' response, the document or its data is missing.
        ''' </summary>
        Public Function GetColumnValues(context As String,
                                        filter As String,
                                        ByVal orderBy As Dictionary(Of String, Tuple(Of Integer, String)),
                                        ParamArray fieldnames() As String) As DataTable
            Dim queryDescriptorFIlter As New List(Of Lib04.Query.FilterItemDescriptor)
            queryDescriptorFIlter.Add(New Lib04.Query.FilterItemDescriptor("NONE.SQL", "A", New Dictionary(Of String, String) From {{"VALUE", filter}}))
            Dim qeryDescriptorListingFiels As New List(Of Lib04.Query.ListItemDescriptor)

            For Each fieldname In fieldnames
                ' The column alias keeps ASCII letters, German umlauts and digits, turns every
                ' other character into an underscore and trims underscores from both ends, so
                ' "Kunde.Name " becomes "Kunde_Name".
                Dim newFieldname = Regex.Replace(fieldname, "[^a-zA-ZäöüÄÖÜ0-9]", "_").Trim("_"c)
                Dim sortOrderPosition As Integer = -1
                Dim sortOrderDirection As String = Nothing
                If orderBy IsNot Nothing Then
                    Dim tpl As Tuple(Of Integer, String) = Nothing
                    ' orderBy is looked up by the raw field name, not by the alias. Fields with no
                    ' entry keep position -1 and no direction.
                    If orderBy.TryGetValue(fieldname, tpl) Then
                        sortOrderPosition = tpl.Item1
                        sortOrderDirection = tpl.Item2
                    End If
                End If
                qeryDescriptorListingFiels.Add(New Lib04.Query.ListItemDescriptor("37a72c2f1bbe45eca9668ebc86bac52b",
                                                                                  PatConstants.ContextSpecific.List.GenericListFields.CreateLfldParams(New Dictionary(Of String, String) From {{"FieldName", fieldname}}),
                                                                                  newFieldname, True, Nothing, sortOrderPosition, sortOrderDirection))
            Next
            Dim queryDescriptor As New Lib04.Query.QueryDescriptor(Identity.Firm, context, queryDescriptorFIlter, Nothing, False, qeryDescriptorListingFiels, Nothing, Nothing, Nothing, False)
            Return DoQuery(queryDescriptor, CType(Nothing, RequestToken))?.FirstDocument?.Data?.Tables(0)

        End Function
        ''' <summary>
        ''' Builds "-LTS&lt;lts&gt;-R&lt;release&gt;" from the server info text. It fetches that
        ''' text with GetServerInfo on every read.
        ''' </summary>
        Public ReadOnly Property VersionPostfix As String
            Get

                Dim verstring As String
                Dim _LtsCount = "YYMM"
                Dim _RevisionCount = "NN"
                ' The server info text is split on any line ending, and empty lines are dropped.
                Dim ServerInfos() As String = GetServerInfo(Nothing).Split({vbCrLf, vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Try
                    ' Single throws when no line or more than one line contains "(msgLts)". Like a
                    ' too-short line in Substring, that lands in the Catch and gives "XXXX".
                    Dim str As String = (From line In ServerInfos Where line.Contains("(msgLts)") Select line).Single
                    ' Skips the 8-character marker plus two more characters, so "(msgLts): 2304"
                    ' yields "2304".
                    _LtsCount = str.Substring(str.IndexOf("(msgLts)") + 10).Trim

                    ' An LTS value of "0" returns "-Trunk" at once, without reading the release.
                    If "0".Equals(_LtsCount) Then
                        verstring = "-Trunk"
                        Return verstring
                    End If
                Catch ex As Exception
                    _LtsCount = "XXXX"
                End Try
                Try
                    Dim str As String = (From line In ServerInfos Where line.Contains("(msgRelease)") Select line).Single
                    ' Skips the 12-character marker plus two more characters, the same pattern as
                    ' for the LTS line. If it fails, the release becomes "XX" while any LTS value
                    ' already found is kept.
                    _RevisionCount = str.Substring(str.IndexOf("(msgRelease)") + 14).Trim
                Catch ex As Exception
                    _RevisionCount = "XX"
                End Try

                verstring = "-LTS" & _LtsCount & "-R" & _RevisionCount
                Return verstring
            End Get
        End Property
        Public ReadOnly Property Identity As Lib02.Security.Identity
            Get
                Return _identity
            End Get
        End Property

        ''' <summary>
        ''' Builds an init-context command for this client and runs it synchronously. InitQuery,
        ''' NewDocument, RemoveDBLock and the list updates follow the same pattern.
        ''' </summary>
        Public Function InitContext(context As String, Optional requestToken As RequestToken = Nothing) As ServerResponse
            Dim cmd = Command.InitContextCommand(Me, context, requestToken)
            Return cmd.Invoke()
        End Function

        Public Function InitQuery(targetContext As String, Optional qeryPKey As String = Nothing, Optional requestToken As RequestToken = Nothing) As ServerResponse
            Dim cmd = Command.InitQueryCommand(Me, targetContext, qeryPKey, requestToken)
            Return cmd.Invoke()

        End Function

        ''' <summary>
        ''' Counts as logged in only if a connection with a session exists and SessionManager still
        ''' lists that session id. A session closed elsewhere therefore reports False even though
        ''' the connection object remains.
        ''' </summary>
        Public Function IsLoggedIn() As Boolean

            Return _serverConnection IsNot Nothing AndAlso
                   _serverConnection.Session IsNot Nothing AndAlso
                   Security.SessionManager.Sessions.Contains(_serverConnection.Session.SessionId)
        End Function
        Public Property LAN As String
            Get
                Return _lan
            End Get
            Set(value As String)
                ' Null or empty is stored as "~", so setting either one twice in a row counts as
                ' no change.
                value = If(String.IsNullOrEmpty(value), "~", value)
                If _lan <> value Then
                    _lan = value
                    If _serverConnection IsNot Nothing Then
                        ' unverzüglich die übersetzungen für die übergebene Sprache anfordern 
                        Dim response = GenQueryCore("InitFirmContexts", "NONE", Nothing, Nothing, enumRequestPriority.highest, ServerResponse.enumCardinality.single, Nothing)
                        If response.ServerErrorCode = enumReturnCode.ok Then
                            UserPasswordInfo.Service._singleton.Import(response.ResponseHeaders.UserPasswordInfo, _serverConnection.Session.SessionId)
                            UserPathInfo.Service._singleton.Import(response.ResponseHeaders.UserPathInfos, _serverConnection.Session.SessionId)
                        End If
                    End If
                End If

            End Set
        End Property
        ''' <summary>
        ''' Cleared at the start of each OpenConnectionCore. It then holds either the server's login
        ''' error message or the exception caught while connecting.
        ''' </summary>
        Public ReadOnly Property LastOpenConnectionException As Exception
            Get
                Return _lastOpenConnectionException
            End Get
        End Property

        ''' <summary>
        ''' Filled from the PS.NAVIGATION document in ReadConnectionInfo; it is Nothing before a
        ''' successful connect.
        ''' </summary>
        Public ReadOnly Property Menu As DataTable
            Get
                Return _menu
            End Get
        End Property

        Public ReadOnly Property MiningService As MiningServiceHelper

        Public Function NewDocument(context As String, Optional templatePKey As String = Nothing, Optional requestToken As RequestToken = Nothing) As ServerResponse
            Dim cmd = Command.NewDocumentCommand(Me, context, templatePKey, requestToken)
            Return cmd.Invoke()
        End Function
        Public Function NewDocument(context As String, serverParameters As ServerParameterCollection, Optional requestToken As RequestToken = Nothing) As ServerResponse

            Dim cmd = Command.NewDocumentCommand(Me, context, serverParameters, requestToken)
            Return cmd.Invoke()
        End Function
        ''' <summary>
        ''' Requests a new document, answers any template listing (PS.MODALLIST) the server sends
        ''' back, and then fills in the main row of the document for context. It returns that
        ''' document, or Nothing on a server error, when no matching document is found, or on any
        ''' exception, since the Catch swallows everything.
        ''' </summary>
        Public Function NewDocument(context As String, pKey As String, appendData As Action(Of DataSet), templateSelector As Func(Of DataTable, String), Optional requestToken As RequestToken = Nothing) As ServerDocument
            ' The first request goes without a template, so the server decides whether a template
            ' choice is needed.
            Dim sr = NewDocument(context, DirectCast(Nothing, String), requestToken)
            If sr.ServerErrorCode <> enumReturnCode.ok Then
                Return Nothing
            End If

            Try
                Dim sd = sr.FirstDocument
                While sd IsNot Nothing
                    ' Documents of other contexts in the chain are skipped by NextDocument. The
                    ' PS.MODALLIST case is tested first, so it wins even if context itself is
                    ' "PS.MODALLIST".
                    Select Case sd.Context
                        Case "PS.MODALLIST"
                            Dim lst As DataTable = sd.Data.Tables("LISTING")
                            Dim pt As String = If(templateSelector Is Nothing, Nothing, templateSelector.Invoke(lst))
                            ' With no selector, or an empty choice, the request is repeated with
                            ' the pattern check suppressed.
                            If String.IsNullOrEmpty(pt) Then
                                sr = NewDocument(context, New ServerParameterCollection.NewDocumentParameterCollection.SuppressCheck4Pattern, requestToken)
                            Else
                                ' The listing may name another system context in its "Context"
                                ' extended property. In that case the template is requested there
                                ' by pattern key, with the original context passed as
                                ' OriginTargetContext.
                                Dim sysContext As String = If(lst.ExtendedProperties.ContainsKey("Context"), lst.ExtendedProperties("Context"), context)
                                If String.IsNullOrEmpty(sysContext) OrElse String.Equals(sysContext, context) Then
                                    sr = NewDocument(context, pt, requestToken)
                                Else
                                    sr = NewDocument(sysContext, New ServerParameterCollection.NewDocumentParameterCollection.PatternPKey(pt) With {.OriginTargetContext = context}, Nothing)
                                End If
                            End If

                            If sr.ServerErrorCode = enumReturnCode.ok Then
                                ' Walking starts again from the first document of the new
                                ' response, so a listing inside it is handled the same way.
                                sd = sr.FirstDocument
                            Else
                                sd = Nothing
                            End If
                        Case context
                            ' A missing main table leaves dr as Nothing, which ends the loop and
                            ' returns Nothing.
                            Dim dr = NewDocument_AppendData(sd, pKey, appendData)
                            If dr IsNot Nothing Then
                                Return sd
                            End If
                            Exit While
                        Case Else
                            sd = sd.NextDocument
                    End Select
                End While
            Catch

            End Try

            Return Nothing
        End Function
        ''' <summary>
        ''' Makes sure the main table has a row carrying pKey, then lets appendData change the whole
        ''' dataset. It returns the main row, or Nothing when the table named by MainTablename is
        ''' absent.
        ''' </summary>
        Private Function NewDocument_AppendData(sd As ServerDocument, pKey As String, appendData As Action(Of DataSet)) As DataRow
            Dim ds = sd.Data
            Dim dt As DataTable = ds.Tables(sd.MainTablename)
            If dt Is Nothing Then
                Return Nothing
            End If
            Dim dr As DataRow
            If dt.Rows.Count = 0 Then
                dr = dt.NewRow
                ' A Nothing pKey is stored as an empty string, not as DBNull.
                dr.Item("PKEY") = If(pKey, String.Empty)
                dt.Rows.Add(dr)
            Else
                dr = dt.Rows(0)
                ' The key is overwritten only when the caller has not already set it: the row is
                ' unchanged, or modified with the same original and current PKEY, or newly added
                ' and either a pKey is given or its PKEY is still empty. For example, an added row
                ' with PKEY "A" keeps "A" when pKey is Nothing, but gets "B" when pKey is "B".
                Dim replacePKey As Boolean = dr.RowState = DataRowState.Unchanged OrElse
                    (dr.RowState = DataRowState.Modified AndAlso String.Equals(CStr(DataFacade.ColValue(dr, "PKEY", Nothing, DataRowVersion.Original)), CStr(DataFacade.ColValue(dr, "PKEY", Nothing, DataRowVersion.Current)))) OrElse
                    (dr.RowState = DataRowState.Added AndAlso (Not String.IsNullOrEmpty(pKey) OrElse CStr(DataFacade.ColValue(dr, "PKEY", Nothing, DataRowVersion.Current)) Is Nothing))
                If replacePKey Then
                    dr.Item("PKEY") = If(pKey, String.Empty)
                End If
            End If
            ' appendData runs after the PKEY is set, so it sees the final key.
            If appendData IsNot Nothing Then
                appendData.Invoke(ds)
            End If
            Return dr
        End Function
        ''' <summary>
        ''' Connects only when no connection exists, and otherwise reports the last stored state. A
        ''' failed connect sets _connectionState in its Catch, so the caller gets the mapped error
        ''' code.
        ''' </summary>
        Public Function OpenConnection() As PatConstants.enumReturnCode
            If If(_serverConnection, OpenConnectionCore()) Is Nothing AndAlso Not _connectionState.HasValue Then Return enumReturnCode.errUndefinedConnectionError
            Return _connectionState.Value
        End Function

        Private Function OpenConnectionCore() As ServerConnection

            ' Each attempt starts with no stored exception, so a value left from an earlier
            ' failure is not reported again.
            _lastOpenConnectionException = Nothing

            ' 20170615: die ursprünglich von _contexts geführten DateSets können beim OpenConnection verworfen werden, da serverseitig bereits beim
            ' CloseSessionProcess ein DiscardALl durchgeführt wird. Ich lösche aber lokal im clientseitigen Cache den Bestand an _contexts
            _contexts.Clear()

            Try
                Dim scn = _fnCreateServerConnection.Invoke
                ' ReplaceConnection returns the new state. The code after it reads
                ' _serverConnection as the connection now in use.
                _connectionState = ServerConnection.ReplaceConnection(scn, _serverConnection)

                ' A non-ok state with a server login message is recorded as an exception but does
                ' not abort the method. ReadConnectionInfo then does nothing, because the state is
                ' not ok.
                If _connectionState <> enumReturnCode.OK AndAlso scn IsNot Nothing AndAlso
                    scn.LoginIdentity IsNot Nothing AndAlso Not String.IsNullOrEmpty(scn.LoginIdentity.LastServerErrorMsg) Then
                    _lastOpenConnectionException = New Exception(scn.LoginIdentity.LastServerErrorMsg)
                End If
                Dim con = _serverConnection
                ' Only the main connection is published as the process-wide
                ' CurrentServerConnection.
                If _isMainConnection Then
                    ServerConnection.CurrentServerConnection = _serverConnection
                End If
                _serverConnectionWCF = TryCast(con, ServerConnectionWCF)

                ' The first connection to run sets the application security setting; later
                ' connections do not overwrite it.
                If BaseSecuritySetting.AppSecuritySetting Is Nothing Then
                    BaseSecuritySetting.AppSecuritySetting = _securitySetting
                End If
                ReadConnectionInfo()

            Catch ex As Exception
                _connectionState = enumReturnCode.errUndefinedConnectionError
                ' Only an EndpointNotFoundException wrapping a SocketException is refined into a
                ' specific code. Any other exception, or another socket error code, stays
                ' errUndefinedConnectionError.
                If ex.InnerException IsNot Nothing AndAlso
                   TypeOf ex Is System.ServiceModel.EndpointNotFoundException AndAlso
                   TypeOf ex.InnerException Is System.Net.Sockets.SocketException Then

                    Dim sEx = DirectCast(ex.InnerException, System.Net.Sockets.SocketException)
                    Select Case sEx.ErrorCode
                        Case 10060
                            _connectionState = enumReturnCode.errServerConnectionNoResponse
                        Case 10061
                            _connectionState = enumReturnCode.errServerNotInstalled
                        Case 11001
                            _connectionState = enumReturnCode.errServerAdressNotInstalled
                    End Select
                End If
                ' On failure every connection reference is cleared, so the next OpenConnection or
                ' Ping tries to connect again from scratch.
                _serverConnection = Nothing
                If _isMainConnection Then
                    ServerConnection.CurrentServerConnection = Nothing
                End If
                _serverConnectionWCF = Nothing
                _lastOpenConnectionException = ex
            End Try
            Return _serverConnection

        End Function
        ''' <summary>
        ''' Opens a connection on demand. Without a transaction id it does a plain ping; with one it
        ''' pings within the current session and that transaction.
        ''' </summary>
        Public Function Ping(Optional transactionId As String = Nothing) As Boolean
            Dim scn = If(_serverConnection, OpenConnectionCore())
            If scn Is Nothing Then Return False
            If String.IsNullOrEmpty(transactionId) Then
                Return scn.Ping()
            End If
            Return scn.Ping(scn.Session, transactionId)
        End Function
        ''' <summary>
        ''' Does nothing unless the last connect or reconnect produced ok. It then runs two queries
        ''' with highest priority: InitFirms for firm, context and address data, and
        ''' InitFirmContexts for user info, FRMO data and the menu.
        ''' </summary>
        Private Sub ReadConnectionInfo()
            If _connectionState.Value = enumReturnCode.ok Then
                Dim response = GenQueryCore("InitFirms", "NONE", Nothing, Nothing, enumRequestPriority.highest, ServerResponse.enumCardinality.multi, Nothing)
                Dim ds = If(response.ServerErrorCode = enumReturnCode.ok AndAlso response.FirstDocument IsNot Nothing, response.FirstDocument.Data, Nothing)
                If ds IsNot Nothing Then
                    Dim dt = ds.Tables("VALUES")
                    Dim dtC = ds.Tables("GALBETO")
                    ' The GALBETO key is the table's single primary key column, otherwise a column
                    ' named PKEY; with neither, no contexts are cached. Only string keys are
                    ' stored, and the first row for each key wins.
                    Dim dcPKey = If(dtC.PrimaryKey IsNot Nothing AndAlso dtC.PrimaryKey.Length = 1, dtC.PrimaryKey(0), dtC.Columns("PKEY"))
                    If dcPKey IsNot Nothing Then
                        ' _contexts is not cleared here. After Reconnect, rows already cached keep
                        ' their place, and only new keys are added.
                        For Each row As DataRow In dtC.Rows
                            Dim ro As Object = row.Item(dcPKey)
                            If (TypeOf ro Is String) AndAlso (Not _contexts.ContainsKey(CStr(ro))) Then
                                _contexts.Add(CStr(ro), row)
                            End If
                        Next
                    End If
                    _firms = ds.Tables("CONTENT")
                    If dt IsNot Nothing Then
                        ' Takes the Value of the first VALUES row whose ID is "AdressId". A
                        ' non-string Value gives Nothing.
                        _adrsId = (From row As DataRow In dt.Rows Where DataFacade.ColValue(row, "ID", Nothing, DataRowVersion.Current) = "AdressId").Select(Function(row) TryCast(DataFacade.ColValue(row, "Value", Nothing, DataRowVersion.Current), String)).FirstOrDefault
                    Else
                        _adrsId = Nothing
                    End If
                End If
                response = GenQueryCore("InitFirmContexts", "NONE", Nothing, Nothing, enumRequestPriority.highest, ServerResponse.enumCardinality.single, Nothing)

                If response.ServerErrorCode = enumReturnCode.ok Then
                    Dim sf = response.FirstDocument
                    ' The imported password and path info are tied to the current session id, the
                    ' same as in the LAN setter.
                    UserPasswordInfo.Service._singleton.Import(response.ResponseHeaders.UserPasswordInfo, _serverConnection.Session.SessionId)
                    UserPathInfo.Service._singleton.Import(response.ResponseHeaders.UserPathInfos, _serverConnection.Session.SessionId)
                    While sf IsNot Nothing
                        If sf.Data IsNot Nothing Then
                            Select Case sf.Context
                                Case "PS.FRMO"
                                    _frmo = sf.Data
                                    ' The FRMO dataset also updates the default languages that
                                    ' ResourceProvider uses.
                                    Communication.IO.ResourceProvider.UpdateDefaultLANs(_frmo)
                                Case "PS.NAVIGATION"
                                    _menu = sf.Data.Tables("MNPRST01")
                                Case Else
                            End Select
                        End If
                        sf = sf.NextDocument
                    End While
                End If
                ' A ping timer is created only for a positive interval, once per successful read.
                If _pingInterval > 0 Then
                    _pingTimer = New PingTimer(Me)
                End If
            End If
        End Sub
        ''' <summary>
        ''' Swaps in a fresh connection from the factory and returns False only when none can be
        ''' made or an exception occurs. A non-ok state still returns True and is kept in
        ''' _connectionState.
        ''' </summary>
        Public Function Reconnect() As Boolean

            Try
                Dim scn1 = _serverConnection
                Dim scn2 = If(_fnCreateServerConnection Is Nothing, Nothing, _fnCreateServerConnection.Invoke)
                ' The old session id is taken before the swap so the code can tell whether the
                ' server issued a new session.
                Dim sessionId = If(scn1 Is Nothing, Nothing, scn1.Session.SessionId)
                If scn2 Is Nothing Then Return False
                _connectionState = ServerConnection.ReplaceConnection(scn2, _serverConnection)
                scn1 = _serverConnection
                _serverConnectionWCF = TryCast(scn1, ServerConnectionWCF)

                If BaseSecuritySetting.AppSecuritySetting Is Nothing Then
                    BaseSecuritySetting.AppSecuritySetting = _securitySetting
                End If
                ' Connection data is reloaded only for a new session id, including when there was
                ' no previous connection. Errors during the reload are ignored, so Reconnect still
                ' returns True.
                If _connectionState = enumReturnCode.OK AndAlso sessionId <> scn1.Session.SessionId Then
                    Try
                        ReadConnectionInfo()
                    Catch
                    End Try
                End If
                Return True
            Catch
                Return False
            End Try
        End Function
        Public Function RemoveDBLock(context As String, pKey As String, Optional requestToken As RequestToken = Nothing) As ServerResponse

            Dim cmd = Command.RemoveDBLockCommand(Me, context, pKey, requestToken)
            Return cmd.Invoke

        End Function
        ''' <summary>
        ''' Sends the transaction id and savepoint name as server parameters within that
        ''' transaction. The response is not examined.
        ''' </summary>
        Public Sub RollbackToSavepoint(transactionId As String, savepointName As String)
            Dim appDta As New DataSet()

            DataFacadeRequest.AddServerParam(appDta, "TransId", GetType(String), transactionId)
            DataFacadeRequest.AddServerParam(appDta, "savepointName", GetType(String), savepointName)
            GenQuery("RollbackToSavepoint", "NONE", appDta, transactionId, ServerResponse.enumCardinality.single, Nothing)

        End Sub

        Public ReadOnly Property SecuritySetting As Lib02.Security.SecuritySetting
            Get
                Return _securitySetting
            End Get
        End Property
        ''' <summary>
        ''' zu einem gegebenen listing (DateTable) finden wir in der expendedProperties "KeyColumn" hoffentlich die Zeilen mit den Schlüsseln
        ''' und geben dessen erste Wert zurück
        ''' </summary>
        ''' <param name="dtListing">das Listing</param>
        ''' <returns>den ersten Schlüsselwert, sonst nothing</returns>
        Public Shared Function SelectFirstKeyInListing(dtListing As DataTable) As String
            ' Returns Nothing for a missing table, no rows or no columns.
            If dtListing Is Nothing OrElse dtListing.Rows.Count <= 0 OrElse dtListing.Columns.Count <= 0 Then
                Return Nothing
            End If
            ' Picks the key column in this order: a column whose ColFunction extended property is
            ' KEY, then PKEY, then ID, then ¤RowIdentifier, then the first column. It returns that
            ' column's value in the first row.
            Dim dcKey = If(Lib04.Common.CommonFunctions.CommonFunctions.GetColumnWithExtendedProperty(dtListing, "ColFunction", "KEY"),
                        If(dtListing.Columns("PKEY"),
                        If(dtListing.Columns("ID"),
                        If(dtListing.Columns("¤RowIdentifier"),
                        dtListing.Columns(0)))))
            Return CStr(Lib04.Common.CommonFunctions.CommonFunctions.NVL(dtListing.Rows(0), dcKey, Nothing))
        End Function

        ''' <summary>
        ''' SetSavepoint (SP) :
        ''' 1. wenn noch keine transaktion offen, dann wird eine neue aufgemacht und der replace Parameter ist egal
        ''' 2. wenn eine Transaktion offen ist und ein "savepointName" übergeben wird, dann wird dieser SP mit diesem Name gesetzt.
        ''' Wenn es einen SP mit diesem Namen bereits gibt mit 'replaceSavepointIfExists' = true, dann wird ein neuer unter den gleichen
        ''' Namen versucht, zu setzen
        ''' 3. wenn eine Transaktion offen iset und es wird kein "savepointName" übergeben wird, dann wird ein eindeutiger Name 'xyz'
        ''' automatisch generiert und der SP wird auf dem session stack gelegt. Die Folge ist, das allen nachfolhgednen rollback zu dem
        ''' SP 'xyz' führen, der aber kurz vorher gesetzt worden ist. Dies kann nur durch wiederholtyen aufruf vpon SetSavepoint() verhindert werden.
        ''' Auch der replace Parameter spielt hier keine Rolle.
        ''' Es sit wohl am besten die Parameter 'savepointName' leer und 'replaceSavepointIfExists' = false hard-zu-coden.
        ''' </summary>
        ''' <param name="transactionId">die aktuelle TransactionId in der das rollback erfolgen soll oder leer für einen neuen SP</param>
        ''' <param name="savepointName">performen ein eindeutiges vergeben des Namens für einen neuen SP, ob der Name eindeutig ist, kann nicht ermittelt werden</param>
        ''' <param name="replaceSavepointIfExists">nur für das 2te Szenario interessant</param>
        ''' <returns>Information über das Ergebnis des Savepoint-Aufbaus. Wenn ein neuer gewünscht und eindeutig generiert werden soll, dann wird hier der generierte zurückgelierfert</returns>
        Public Function SetSavepoint(transactionId As String, Optional savepointName As String = Nothing, Optional replaceSavepointIfExists As Boolean = True) As String
            ' The three options travel as server parameters in a dataset of their own; replaceSP
            ' is sent as a Boolean.
            Dim appDta As New DataSet()
            DataFacadeRequest.AddServerParam(appDta, "TransId", GetType(String), transactionId)
            DataFacadeRequest.AddServerParam(appDta, "savepointName", GetType(String), savepointName)
            DataFacadeRequest.AddServerParam(appDta, "replaceSP", GetType(Boolean), replaceSavepointIfExists)

            Dim resp = GenQuery("SetSavepoint", "NONE", appDta, transactionId, ServerResponse.enumCardinality.single, Nothing)
            ' The result is the SavepointResult value in the first PARAMS row. A failed request,
            ' missing data or an empty value all give Nothing.
            If resp IsNot Nothing AndAlso resp.FirstDocument IsNot Nothing AndAlso resp.FirstDocument.Data IsNot Nothing AndAlso resp.ServerErrorCode = enumReturnCode.ok Then
                Dim dt = resp.FirstDocument.Data.Tables("PARAMS")
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                    Dim rc = CStr(DataFacade.ColValue(dt, 0, "SavepointResult", Nothing, DataRowVersion.Current))
                    Return If(String.IsNullOrEmpty(rc), Nothing, rc)
                End If
            End If
            Return Nothing
        End Function
        Public Function UpdateDocument(context As String, mainRow As DataRow, transactionId As String, Optional embeddedTransaction As Boolean = False, Optional requestToken As RequestToken = Nothing) As ServerResponse
            ' An embedded transaction becomes a WriteDocumentParameterCollection built with True.
            ' The DirectCast gives both branches of If the common parameter type.
            Return UpdateDocument(context, mainRow, transactionId, DirectCast(If(embeddedTransaction, New ServerParameterCollection.WriteDocumentParameterCollection(True), Nothing), ServerParameterCollection), requestToken)

        End Function
        ''' <summary>
        ''' Checks the main row, raises a local BeforeUpdate event, sends the dataset and, for
        ''' resource contexts, refreshes the cached resource info. Invalid input returns a
        ''' ServerResponse carrying the matching error resource, and a row with no dataset returns
        ''' Nothing.
        ''' </summary>
        Public Function UpdateDocument(context As String, mainRow As DataRow, transactionId As String, serverParameters As ServerParameterCollection, Optional requestToken As RequestToken = Nothing) As ServerResponse
            Dim ds = If(mainRow Is Nothing, Nothing, mainRow.Table.DataSet)
            If ds Is Nothing Then Return Nothing
            If mainRow.RowState = DataRowState.Deleted OrElse mainRow.RowState = DataRowState.Detached Then Return New ServerResponse(My.Resources.Helper_.errInvalidRowState)
            Dim dt = mainRow.Table
            Dim dc = dt.Columns("PKEY")
            If dc Is Nothing Then Return New ServerResponse(My.Resources.Helper_.errPKeyColumnNotFound)
            ' The main table must hold exactly this one row; a second row is refused before
            ' anything is sent.
            If dt.Rows.Count > 1 Then Return New ServerResponse(My.Resources.Helper_.errTooManyMainRows)

            ' A modified row is sent under its original key, so a key change reaches the server as
            ' old and new key. For example, a row loaded as "K1" and edited to "K2" gives "K1"
            ' here and "K2" below; an added row has only a current value.
            Dim originalPKeyValue = CStr(DataFacade.ColValue(mainRow, dc, Nothing, If(mainRow.RowState = DataRowState.Modified, DataRowVersion.Original, DataRowVersion.Current)))
            If String.IsNullOrEmpty(originalPKeyValue) Then Return New ServerResponse(My.Resources.Helper_.errMissingOriginalPKey)
            Dim newPKeyValue As String = CStr(DataFacade.ColValue(mainRow, dc, Nothing, DataRowVersion.Current))

            Dim ea = New Lib04.EventBus.EventArgs(Lib04.Common.Enums.Enums.enumEventBusAction.BeforeUpdate, Nothing, Identity.Firm, context, originalPKeyValue, newPKeyValue, ds)
            ' Local handlers run before the copy is taken, so any changes they make to ds are
            ' included in what is sent.
            Lib04.EventBus.Backbone.Singleton.DispatchEvent(ea, Lib04.Common.Enums.Enums.enumEventBusRunAt.localBefore)
            ' The command works on a copy of the dataset, so the caller's rows are not changed by
            ' the request.
            Dim cmd = Command.UpdateDocumentCommand(Me, context, originalPKeyValue, ds.Copy, transactionId, serverParameters, dt.TableName, requestToken)
            Dim res = cmd.Invoke()
            ds = res.GetFirstDataOf(context)
            ' Only the P6.DOVE and PO.XDOC contexts update the firm's ResourceInfo collection from
            ' the returned data.
            If {"P6.DOVE", "PO.XDOC"}.Contains(context) AndAlso ds IsNot Nothing Then
                ResourceInfo.ResourceInfoCollectionImpl.Replace(Identity.Firm, context, ds)
            End If
            Return res
        End Function
        Public Function UpdateList(queryDescriptor As Lib04.Query.QueryDescriptor, data As DataSet, transactionId As String, Optional requestToken As RequestToken = Nothing) As ServerResponse
            Dim cmd = Command.UpdateListCommand(Me, queryDescriptor, data, transactionId, requestToken)
            Return cmd.Invoke()
        End Function
        Public Function UpdateList(targetContext As String, listPKey As String, data As DataSet, transactionId As String, Optional requestToken As RequestToken = Nothing) As ServerResponse
            ' Builds the query descriptor from the current firm, target context and list key, then
            ' forwards to the descriptor overload.
            Return UpdateList(New Lib04.Query.QueryDescriptor(_identity.Firm, targetContext, Nothing, Nothing, True, listPKey, Nothing, Nothing, Nothing, False), data, transactionId, requestToken)
        End Function
        ''' <summary>
        ''' The -1 defaults are passed to the command unchanged, and the call runs without a request
        ''' token.
        ''' </summary>
        Public Function UpdateDoveTxtDatum(pkey As String, Optional ANZTXTSEITE As Integer = -1, Optional ANZTXTAUFZ As Integer = -1) As ServerResponse
            Dim cmd = Command.UpdateDoveTxtDatumCommand(Me, pkey, ANZTXTSEITE, ANZTXTAUFZ, Nothing)
            Return cmd.Invoke
        End Function


    End Class
End Namespace
