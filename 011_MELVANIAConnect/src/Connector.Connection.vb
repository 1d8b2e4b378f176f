' Manages one thin-client connection to a service and the document and query calls made through
' it. The constructors either build connection data or adopt an existing ThinClient. Connect
' validates that data, creates and opens a client, and can retry through the error callback. Once
' connected it stores the client and sets the LAN from a K000 document. Client events and the
' connector's own steps report ConnectionState values to ConnectionStateChangedCallback. Every
' query, document and transaction call goes through the Connection property, which throws until a
' client is stored, and responses are checked by CheckServerResponse or ServerResponseValidation.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Text
Imports MELVANIA.Core
Imports MELVANIA.Data
Imports MELVANIA.Diagnostics

Partial Public Class Connector
    Implements IDisposable
    Implements IConnector
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Merges source into target. The header tables are merged first-row-wise; then, only when
    ''' source has comment rows, the comment tables are merged and an FEGRU row with VALUEDB '06' is
    ''' ensured. A Nothing source leaves target untouched.
    ''' </summary>
    Private Sub MergeDataSet(source As DataSet, target As DataSet)
        If source Is Nothing Then Return
        'put these tables together
        source.MergeFirstRow(target, "DOVE")
        source.MergeFirstRow(target, "STATUS")
        source.MergeFirstRow(target, "KATEG")
        source.MergeFirstRow(target, "BEREICH")
        source.MergeFirstRow(target, "WOFLID")
        source.MergeFirstRow(target, "BELEGART")
        'add pkey column to source
        Dim srcDove = source.Tables("DOVE")
        Dim trgDove = target.Tables("DOVE")
        ' Source DOVE gets target's PKEY column, with the same data type, when it lacks one.
        ' Target DOVE must have a PKEY column, otherwise pkeyCol is Nothing and the next line
        ' throws.
        If Not srcDove.Columns.Contains("PKEY") Then
            Dim pkeyCol = trgDove.Columns("PKEY")
            srcDove.Columns.Add(pkeyCol.ColumnName, pkeyCol.DataType)
        End If
        'treat comment-tables
        If Not HasComments(source) Then Return
        ' Copies the key of target's first DOVE row into source's first DOVE row so both first
        ' rows carry the same PKEY. Both DOVE tables need at least one row here, or Rows(0)
        ' throws.
        Dim pkey As String = trgDove.Rows(0)("PKEY")
        srcDove.Rows(0)("PKEY") = pkey

        'get the tables that we need
        Dim srcBvKommber = source.Tables("BV_KOMMBER")
        Dim srcKommber = source.Tables("KOMMBER")
        Dim srcKommbeavonber = source.Tables("KOMMBEAVONBER")
        Dim srcKommbeafueber = source.Tables("KOMMBEAFUEBER")
        Dim srcKommdatterber = source.Tables("KOMMDATTERBER")
        Dim srcKommbeaerlber = source.Tables("KOMMBEAERLBER")
        Dim srcKommderlber = source.Tables("KOMMDATERLBER")

        Dim trgBvKommber = target.Tables("BV_KOMMBER")
        Dim trgKommber = target.Tables("KOMMBER")
        Dim trgKommbeavonber = target.Tables("KOMMBEAVONBER")
        Dim trgKommbeafueber = target.Tables("KOMMBEAFUEBER")
        Dim trgKommdatterber = target.Tables("KOMMDATTERBER")
        Dim trgKommbeaerlber = target.Tables("KOMMBEAERLBER")
        Dim trgKommderlber = target.Tables("KOMMDATERLBER")

        ' Key column names handed to MergeFirstRow for every comment table.
        Dim keys As String() = {"PKEY", "REFPKEY", "IDX"}

        srcBvKommber.MergeFirstRow(trgBvKommber, keys)
        srcKommber.MergeFirstRow(trgKommber, keys)
        srcKommbeavonber.MergeFirstRow(trgKommbeavonber, keys)
        srcKommbeafueber.MergeFirstRow(trgKommbeafueber, keys)
        srcKommdatterber.MergeFirstRow(trgKommdatterber, keys)
        srcKommbeaerlber.MergeFirstRow(trgKommbeaerlber, keys)
        srcKommderlber.MergeFirstRow(trgKommderlber, keys)

        ' The first row of each source comment table has already gone through MergeFirstRow. It is
        ' dropped here so the table Merge calls below bring in only the rows after it. Each table
        ' must exist and hold at least one row, or RemoveAt throws.
        srcKommber.Rows.RemoveAt(0)
        srcKommbeavonber.Rows.RemoveAt(0)
        srcKommbeafueber.Rows.RemoveAt(0)
        srcKommdatterber.Rows.RemoveAt(0)
        srcKommbeaerlber.Rows.RemoveAt(0)
        srcKommderlber.Rows.RemoveAt(0)
        srcBvKommber.Rows.RemoveAt(0)

        ' DataTable.Merge updates rows whose primary key matches, when a primary key is defined,
        ' and appends the rest.
        trgBvKommber.Merge(srcBvKommber)
        trgKommber.Merge(srcKommber)
        trgKommbeavonber.Merge(srcKommbeavonber)
        trgKommbeafueber.Merge(srcKommbeafueber)
        trgKommdatterber.Merge(srcKommdatterber)
        trgKommbeaerlber.Merge(srcKommbeaerlber)
        trgKommderlber.Merge(srcKommderlber)

        'make sure that we have a enum DO-Document
        Dim feGru = target.Tables("FEGRU")
        ' FEGRU must exist in target. When no row has VALUEDB '06', one is inserted and the IDX
        ' values of the rows after it move up by one.
        Dim doDocs = feGru.Select("VALUEDB='06'")
        If doDocs.Count < 1 Then
            Dim indexMin As Integer = -1

            ' Rows are walked in table order. The first row with VALUEDB above 6 gives the insert
            ' position, and that row and every later row get IDX + 1. For example, VALUEDB 02, 05,
            ' 08, 09 with IDX 0, 1, 2, 3 becomes IDX 0, 1, 3, 4, and the new row takes IDX 2.
            For Each row As DataRow In feGru.Rows
                If row("VALUEDB") > 6 OrElse indexMin >= 0 Then
                    If indexMin < 0 Then indexMin = CInt(row("IDX"))
                    row("IDX") = row("IDX") + 1
                End If
            Next

            ' No row above 6 was found, so the new row goes at the end with IDX equal to the row
            ' count.
            If indexMin = -1 Then indexMin = feGru.Rows.Count
            ' The first three columns get a new GUID in "N" format, the DOVE PKEY and the computed
            ' IDX. VALUEDB is then set on the returned row.
            feGru.Rows.Add(Guid.NewGuid.ToString("N"), pkey, indexMin)("VALUEDB") = "06"
        End If
    End Sub

    ''' <summary>
    ''' False when the BV_KOMMBER table is missing or empty. MergeDataSet uses this to skip all
    ''' comment and FEGRU handling.
    ''' </summary>
    Private Function HasComments(dataSet As DataSet) As Boolean
        Dim bvTb = dataSet.Tables("BV_KOMMBER")
        If bvTb Is Nothing Then Return False
        Return bvTb.Rows.Count <> 0
    End Function

    ''' <summary>
    ''' Connection data is released only on the disposing path. The ThinClient is disposed only when
    ''' this connector created it; a client passed to the constructor is left to its owner. On both
    ''' paths the file handler is dropped and SetConnection unhooks the client's events.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                MELVANIA.Core.Disposable.DisposeAndReset(_connectionData)
                If Not _isConnectionInherited Then
                    _connection?.Dispose()
                End If
            End If
            _file = Nothing
            SetConnection(Nothing)
        End If
        ' After this, the Connection and ConnectionData getters throw ObjectDisposedException.
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Shared Sub New()
        ' Runs once, before any Connector is created, so the resource provider knows the
        ' application type before any client exists.
        Lib02.Communication.IO.ResourceProvider.ApplicationType = PatConstants.enumApplicationType.Connect
    End Sub

    ''' <summary>
    ''' ConnectionData must be assigned before Connect. Otherwise Validate is called on Nothing and
    ''' throws.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(client As Lib02.Communication.ThinClient)
        If client Is Nothing Then Throw New ArgumentNullException(NameOf(client))
        ' Marks the client as caller-owned, so Dispose will not dispose it.
        _isConnectionInherited = True

        ' Stores the client and hooks its events. Because _connection is now set, Connect returns
        ' at once for this instance.
        SetConnection(client)
        Dim serviceUri = New Uri(client.GetServiceUri())
        ' Rebuilds an Identity from the client's login. The plain password is wrapped in a
        ' SecureString.
        Dim clientIdentity = New Identity(client.Identity.User,
                                          Security.SecureString.ConvertToSecureString(client.Identity.Password),
                                          client.Identity.Firm,
                                          client.CultureInfo)
        ' Assigned to the field directly, which skips the property setter's equality check,
        ' Disconnect and PropertyChanged.
        _connectionData = New ConnectionData(serviceUri.Host, serviceUri.Port, clientIdentity)
    End Sub

    ''' <summary>
    ''' Uses the property setter, so old data would be disconnected and disposed. In a constructor
    ''' none exists yet.
    ''' </summary>
    Public Sub New(host As String, identity As Identity)
        ' Without a port, the connection uses the default service port.
        Me.ConnectionData = New ConnectionData(host, Global.MELVANIA.Connect.ConnectionData.DefaultServicePort, identity)
    End Sub

    Public Sub New(host As String, port As Integer, identity As Identity)
        Me.ConnectionData = New ConnectionData(host, port, identity)
    End Sub

    Public Sub New(connectionData As IConnectionData)
        Me.ConnectionData = connectionData
    End Sub

#Region "INotifyPropertyChanged Members"

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub OnPropertyChanged(e As System.ComponentModel.PropertyChangedEventArgs)
        RaiseEvent PropertyChanged(Me, e)
    End Sub

    ''' <summary>
    ''' When called without an argument, CallerMemberName fills in the name of the calling property,
    ''' for example "ConnectionData".
    ''' </summary>
    Protected Overridable Sub OnPropertyChanged(<CallerMemberName> Optional callerMemberName As String = Nothing)
        OnPropertyChanged(New System.ComponentModel.PropertyChangedEventArgs(callerMemberName))
    End Sub

#End Region

#Region "Conection and login"

    Private Sub AddConnectionEventHandlers(connection As Lib02.Communication.ThinClient)
        ' Tolerates Nothing. The Core variant assumes a non-null client.
        If connection Is Nothing Then Return
        AddConnectionEventHandlersCore(connection)
    End Sub

    Private Sub AddConnectionEventHandlersCore(connection As Lib02.Communication.ThinClient)
        AddHandler connection.ConnectionOpening, AddressOf ThinClientConnectionOpeningEventHandler
        AddHandler connection.ConnectionOpened, AddressOf ThinClientConnectionOpenedEventHandler
        AddHandler connection.ConnectionClosing, AddressOf ThinClientConnectionClosingEventHandler
        AddHandler connection.ConnectionClosed, AddressOf ThinClientConnectionClosedEventHandler
        AddHandler connection.ConnectionFaulted, AddressOf ThinClientConnectionFaultedEventHandler
    End Sub

    Private Sub RemoveConnectionEventHandlers(connection As Lib02.Communication.ThinClient)
        If connection Is Nothing Then Return
        RemoveConnectionEventHandlersCore(connection)
    End Sub

    Private Sub RemoveConnectionEventHandlersCore(connection As Lib02.Communication.ThinClient)
        RemoveHandler connection.ConnectionOpening, AddressOf ThinClientConnectionOpeningEventHandler
        RemoveHandler connection.ConnectionOpened, AddressOf ThinClientConnectionOpenedEventHandler
        RemoveHandler connection.ConnectionClosing, AddressOf ThinClientConnectionClosingEventHandler
        RemoveHandler connection.ConnectionClosed, AddressOf ThinClientConnectionClosedEventHandler
        RemoveHandler connection.ConnectionFaulted, AddressOf ThinClientConnectionFaultedEventHandler
    End Sub

    ''' <summary>
    ''' Each ThinClient event handler below turns one client event into the matching ConnectionState
    ''' for the callback.
    ''' </summary>
    Private Sub ThinClientConnectionOpeningEventHandler(thread As Global.System.Threading.Thread)
        InvokeConnectionStateChangedCallback(ConnectionState.Connecting)
    End Sub

    Private Sub ThinClientConnectionOpenedEventHandler(thread As Global.System.Threading.Thread)
        InvokeConnectionStateChangedCallback(ConnectionState.Connected)
    End Sub

    Private Sub ThinClientConnectionClosingEventHandler(thread As Global.System.Threading.Thread)
        InvokeConnectionStateChangedCallback(ConnectionState.Disconnecting)
    End Sub

    Private Sub ThinClientConnectionClosedEventHandler(thread As Global.System.Threading.Thread)
        InvokeConnectionStateChangedCallback(ConnectionState.Disconnected)
    End Sub

    Private Sub ThinClientConnectionFaultedEventHandler()
        InvokeConnectionStateChangedCallback(ConnectionState.Faulted)
    End Sub

    ''' <summary>
    ''' Does nothing when no callback is set, so the state reports never fail for lack of a
    ''' listener.
    ''' </summary>
    Public Sub InvokeConnectionStateChangedCallback(connectionState As ConnectionState)
        ConnectionStateChangedCallback?.ConnectionStateChanged(Me, connectionState)
    End Sub

    ''' <summary>
    ''' Unhooks the previous client before replacing it, so a replaced client can no longer raise
    ''' state changes here. Connect passes addHandlers False because CreateConnection already hooked
    ''' the new client; hooking it again would report every state change twice.
    ''' </summary>
    Private Sub SetConnection(connection As Lib02.Communication.ThinClient, Optional addHandlers As Boolean = True)
        RemoveConnectionEventHandlers(_connection)
        _connection = connection
        If addHandlers Then AddConnectionEventHandlers(connection)
    End Sub

    Public ReadOnly Property Connection As Lib02.Communication.ThinClient
        Get
            ' Disposal is checked first, so a disposed connector reports ObjectDisposedException
            ' rather than the not-initiated error.
            If disposedValue Then Throw New ObjectDisposedException(NameOf(Connection))
            If _connection Is Nothing Then
                Throw New InvalidOperationException(
                    $"{NameOf(Connection)} is not initiated. Make sure that {NameOf(OpenConnection)} or {NameOf(OpenConnectionAsync)} is called before accessing this Property.")
            End If
            Return _connection
        End Get
    End Property


    Public Property ConnectionData As IConnectionData Implements IConnector.ConnectionData
        Get
            If disposedValue Then Throw New ObjectDisposedException(NameOf(Connector))
            Return _connectionData
        End Get
        Set
            ' Assigning equal data is a no-op. New data first disconnects the current client and
            ' disposes the old data, so a live client never runs with data that is no longer
            ' current.
            If MELVANIA.Connect.ConnectionData.Equals(_connectionData, Value) Then Return
            If _connectionData IsNot Nothing Then
                Disconnect()
                _connectionData.Dispose()
            End If
            _connectionData = Value
            OnPropertyChanged(NameOf(ConnectionData))
        End Set
    End Property

    ''' <summary>
    ''' Returns the data to connect with. An InvalidConnectionDataException goes to
    ''' ConnectionDataErrorHandler when one is set. A valid replacement is stored through
    ''' ConnectionData, which disconnects and disposes the old data, and is then returned. Otherwise
    ''' the original exception is rethrown with its stack. Other exception types pass through
    ''' untouched.
    ''' </summary>
    Private Function ValidateConnectionData(connectionData As IConnectionData) As IConnectionDataResult
        If disposedValue Then Throw New ObjectDisposedException(NameOf(Connector))
        Try
            connectionData.Validate()
        Catch ex As InvalidConnectionDataException
            If ConnectionDataErrorHandler IsNot Nothing Then
                Dim connectionDataResult = ConnectionDataErrorHandler.Error(connectionData, ex)
                If connectionDataResult.IsValid Then
                    Me.ConnectionData = connectionDataResult.ConnectionData
                    Return connectionDataResult
                End If
                Throw
            End If
            Throw
        End Try

        Return New ConnectionDataResult(True, connectionData)
    End Function


    Public ReadOnly Property IsConnected As Boolean Implements IConnector.IsConnected
        Get
            ' False when there is no client; otherwise the client's login state decides.
            Return If(_connection?.IsLoggedIn(), False)
        End Get
    End Property

    Public Property ClientIdentifier As Lib02.Communication.ClientTypeIdentifier

    Public ReadOnly Property File As File.FileHandler
        Get
            ' This checks only the client, not disposal. After Dispose the client is Nothing, so
            ' this throws InvalidOperationException.
            If (_connection Is Nothing) Then Throw New InvalidOperationException($"{NameOf(Connection)} ist invalid")
            ' Created lazily and cached until Disconnect or Dispose clears it, so each new
            ' connection gets a fresh handler.
            If _file Is Nothing Then
                _file = New File.FileHandler(Me)
            End If

            Return _file
        End Get
    End Property

    ''' <summary>
    ''' When True, CreateConnectionCore passes the version info to ThinClient.CreateInstance;
    ''' otherwise it passes Nothing.
    ''' </summary>
    Public Property UseVersionOnThinClientCreation As Boolean


    Public Property ConnectionStateChangedCallback As IConnectionStateChangedCallback Implements IConnector.ConnectionStateChangedCallback

    Public Property OpenConnectionErrorCallback As IOpenConnectionErrorCallback
        Get
            ' Assigning Nothing makes the next read create a new default callback, so this getter
            ' never returns Nothing.
            If _openConnectionErrorCallback Is Nothing Then
                _openConnectionErrorCallback = New OpenConnectionErrorCallback()
            End If
            Return _openConnectionErrorCallback
        End Get
        Set(value As IOpenConnectionErrorCallback)
            _openConnectionErrorCallback = value
        End Set
    End Property

    Public Property ConnectionDataErrorHandler As IConnectionDataErrorHandler Implements IConnector.ConnectionDataErrorHandler

    Private Function CreateConnection(connectionData As IConnectionData) As Lib02.Communication.ThinClient
        ' Connecting is reported before the client exists. The handlers are attached before the
        ' client is returned, so the client's own open events during OpenConnection also reach the
        ' callback.
        InvokeConnectionStateChangedCallback(ConnectionState.Connecting)
        Dim connection = CreateConnectionCore(connectionData)
        AddConnectionEventHandlersCore(connection)
        Return connection
    End Function

    Private Function CreateConnectionCore(connectionData As IConnectionData) As Lib02.Communication.ThinClient
        ' The SecureString password is turned back into a plain string for the client identity,
        ' with crypto mode Encrypted.
        Dim thinClientIdentity As Lib02.Security.Identity = New Lib02.Security.Identity(connectionData.Identity.Source,
                                                                                        connectionData.Identity.User,
                                                                                        Security.SecureString.ConvertToString(connectionData.Identity.Password),
                                                                                        PatConstants.enumCryptoMode.Encrypted)

        Return Lib02.Communication.ThinClient.CreateInstance(connectionData.ServiceAddress,
                                                             thinClientIdentity,
                                                             connectionData.Identity.CultureName,
                                                             Nothing,
                                                             If(UseVersionOnThinClientCreation, VersionInfo.Info.VersionInfo, Nothing),
                                                             Nothing,
                                                             Nothing,
                                                             True,
                                                             ClientIdentifier,
                                                             5)
    End Function

    ''' <exception cref="InvalidConnectionDataException"></exception>
    Public Overridable Sub Connect() Implements IConnector.Connect
        ' Returns at once when a client is already stored. To reconnect, call Disconnect first.
        If _connection IsNot Nothing Then Return
        ' Validation may replace ConnectionData through the error handler, so the returned data is
        ' used rather than the property read before.
        Dim connectionDataResult = ValidateConnectionData(ConnectionData)
        Dim connection = CreateConnection(connectionDataResult.ConnectionData)

        Try
            Dim openConnectionResult = OpenConnectionCore(connection)
            ' On success the client is stored without adding handlers a second time. It must be
            ' stored before SetLan, because GetDocument reaches the server through the Connection
            ' property.
            If OpenConnectionResponseHandler(openConnectionResult, connection) Then
                SetConnection(connection, False)
                SetLan(connection, GetDocument("P6.K000", DefaultK000Id))

                InvokeConnectionStateChangedCallback(ConnectionState.Connected)
            Else
                ' The error callback asked to retry. This client is closed, and the recursive call
                ' passes the early return because _connection is still Nothing, so it validates
                ' again and builds a new client. This repeats as long as the callback returns
                ' True.
                CloseConnectionCore(connection)
                Connect()
            End If
        Catch ex As Exception
            ' Also covers failures in SetLan after the client was stored. The field is cleared
            ' only if it holds this client; then the client is unhooked and disposed, Faulted is
            ' reported, and the exception is rethrown. A failed open therefore reports Faulted
            ' both in the helper that failed and here.
            If _connection Is connection Then SetConnection(Nothing)
            CloseConnectionCore(connection)
            InvokeConnectionStateChangedCallback(ConnectionState.Faulted)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the client's return code. A thrown exception reports Faulted before it is rethrown.
    ''' </summary>
    Private Function OpenConnectionCore(connection As Lib02.Communication.ThinClient) As PatConstants.enumReturnCode
        Try
            Return connection.OpenConnection()
        Catch ex As Exception
            InvokeConnectionStateChangedCallback(ConnectionState.Faulted)
            Throw
        End Try
    End Function

    Private Function OpenConnectionResponseHandler(connectResult As PatConstants.enumReturnCode, connection As Lib02.Communication.ThinClient) As Boolean
        ' Returns True only for Normal and False only when the error callback asks for a retry.
        ' Every other case throws.
        If connectResult = PatConstants.enumReturnCode.Normal Then Return True

        If OpenConnectionErrorCallback?.Error(Me, connectResult) Then Return False
        InvokeConnectionStateChangedCallback(ConnectionState.Faulted)

        ' The exception carries the return code, the client's last open exception and the
        ' connection data, for diagnosis.
        Dim responseEx = New ResponseException(connectResult, connection?.LastOpenConnectionException)
        responseEx.AddConnectionData(ConnectionData)
        Throw responseEx
    End Function

    Private Sub SetLan(connection As Lib02.Communication.ThinClient, data As DataSet)
        ' A missing or empty STANDORT value in K000 leaves the client's LAN and the default LAN
        ' unchanged.
        Dim lan = CType(data.TryGetFirstValue("K000", "STANDORT"), String)
        If String.IsNullOrEmpty(lan) Then Return
        connection.LAN = lan
        ' Also stored as the resource provider's default LAN for this identity source, so it
        ' reaches beyond this client.
        Lib02.Communication.IO.ResourceProvider.DefaultLAN(ConnectionData.Identity.Source) = lan
    End Sub

    Public Overridable Sub Disconnect() Implements IConnector.Disconnect
        ' Without a client nothing happens and no state is reported.
        If _connection Is Nothing Then Return
        InvokeConnectionStateChangedCallback(ConnectionState.Disconnecting)

        Try
            ' The stored client is disposed here whether Connect created it or it was passed to
            ' the constructor. The Finally block reports Disconnected even if Dispose throws.
            _connection.Dispose()
            SetConnection(Nothing)
            CloseConnectionCore()
        Finally
            InvokeConnectionStateChangedCallback(ConnectionState.Disconnected)
        End Try
    End Sub

    Private Sub CloseConnectionCore()
        ' Drops the cached file handler so File builds a new one for the next connection.
        If _file IsNot Nothing Then
            _file = Nothing
        End If
    End Sub

    ''' <summary>
    ''' For clients that were never stored, or were just removed: unhooks the events first so the
    ''' dispose no longer reports to the callback.
    ''' </summary>
    Private Sub CloseConnectionCore(connection As Lib02.Communication.ThinClient)
        RemoveConnectionEventHandlersCore(connection)
        connection.Dispose()
    End Sub

#Region "Connectivity test"

    Public Function TryConnect() As Boolean
        ' Works only with the current ConnectionData, and this method leaves the stored client
        ' untouched.
        Return ConnectionDataValidation.TryConnect(Me.ConnectionData)
    End Function

#End Region

#End Region

#Region "Transactions"

    Public Function BeginTransaction() As String
        ' A new GUID, in the default hyphenated format, names the transaction. The caller passes
        ' it to later calls and to EndTransaction or RollbackTransaction.
        Dim transactionId As String = Guid.NewGuid.ToString
        Me.Connection.BeginTransaction(transactionId)
        Return transactionId
    End Function

    Public Function EndTransaction(transactionId As String) As Boolean
        ' False means no rollback. True only when the result flags include Commited.
        Dim result = Me.Connection.EndAllTransactions(transactionId, False)
        Return result.HasFlag(PatConstants.enumEndTransActionResult.Commited)
    End Function

    Public Function RollbackTransaction(transactionId As String) As Boolean
        ' True asks for rollback, and success is read from the Rollbacked flag.
        Dim result = Me.Connection.EndAllTransactions(transactionId, True)
        Return result.HasFlag(PatConstants.enumEndTransActionResult.Rollbacked)
    End Function

#End Region

#Region "DoQuery"

#Region "Helper"

#End Region

    Public Function DoQuery(request As Requests.IRequest) As Lib02.Communication.ServerResponse
        ' The request supplies both the context and the DataSet sent.
        Return Me.DoQuery(request.Context, request.ToDataSet)
    End Function

    Public Function DoQuery(context As String, data As DataSet) As Lib02.Communication.ServerResponse
        ' The response is returned unchecked. GetDataSet or CheckServerResponse is the step that
        ' turns server errors into exceptions.
        Return Me.Connection.DoQuery(context, data, Nothing)
    End Function

    Public Function GetResourceInfo(context As String, id As String) As Lib02.Communication.IO.ResourceInfo
        Return GetResourceInfo(Connection.GetResourceInfo(context, id))
    End Function

    Public Function GetResourceInfo(context As String, data As DataSet) As Lib02.Communication.IO.ResourceInfo
        Return GetResourceInfo(Connection.GetResourceInfo(context, data))
    End Function

    Protected Overridable Function GetResourceInfo(response As Lib02.Common.Generic.Response(Of Lib02.Communication.IO.ResourceInfo)) As Lib02.Communication.IO.ResourceInfo

        ' A failure carried in the response is thrown as is; otherwise the success value is
        ' returned.
        If response Is Nothing Then Throw New ArgumentNullException(NameOf(response))
        If response.Failure IsNot Nothing Then Throw response.Failure
        Return response.Success
    End Function

    Friend Function ServerResponseValidation(response As Lib02.Communication.ServerResponse) As Lib02.Communication.ServerResponse
        Return ServerResponseValidation(response, Global.System.Threading.CancellationToken.None)
    End Function

    Friend Function ServerResponseValidation(response As Lib02.Communication.ServerResponse, ct As Global.System.Threading.CancellationToken) As Lib02.Communication.ServerResponse
        ' Any code other than Normal throws. A Nothing response makes the comparison Nothing,
        ' which If treats as False, so Nothing is returned unchanged. Cancellation is checked
        ' after the error code, so a server error takes precedence.
        If response?.ServerErrorCode <> PatConstants.enumReturnCode.Normal Then
            Throw New ResponseException(response)
        End If
        ct.ThrowIfCancellationRequested()
        Return response
    End Function

    Friend Function CreateLogTitle(returnCode As PatConstants.enumReturnCode, actionName As String) As String
        ' For example, actionName "Save" and Normal give "Save finished with result: Normal".
        Return actionName & " finished with result: " & returnCode.ToString
    End Function

    Friend Function CreateServerResponseLogMessage(serverResponse As Lib02.Communication.ServerResponse) As String
        Return CreateServerResponseLogMessage(serverResponse, True)
    End Function

    ''' <summary>
    ''' Writes the type name, error code and action. When appendResponseData is True it adds the
    ''' first document's data as XML. serverResponse must not be Nothing.
    ''' </summary>
    Friend Function CreateServerResponseLogMessage(serverResponse As Lib02.Communication.ServerResponse, appendResponseData As Boolean) As String
        Dim sb As New StringBuilder
        sb.Append(NameOf(Lib02.Communication.ServerResponse)).AppendLine(":")
        sb.AppendKeyValue(NameOf(Lib02.Communication.ServerResponse.ServerErrorCode), serverResponse.ServerErrorCode.ToString).AppendLine()
        sb.AppendKeyValue(NameOf(Lib02.Communication.ServerResponse.Action), serverResponse.Action)
        If appendResponseData Then
            sb.PreAppendLine("FirstDocument").AppendLine()
            sb.AppendKeyValue("Data", CreateDataSetLogMessage(serverResponse.FirstDocument?.Data))
        End If

        Return sb.ToString
    End Function

    Private Function CreateDataDocumentLogMessage(dataDocument As MELVANIA.Data.IDataDocument) As String
        Dim sb As New StringBuilder
        sb.Append(NameOf(MELVANIA.Data.IDataDocument)).AppendLine(":")
        sb.AppendKeyValue(NameOf(MELVANIA.Data.IDataDocument.Context), dataDocument.Context).AppendLine()
        sb.AppendKeyValue(NameOf(MELVANIA.Data.IDataDocument.Id), dataDocument.Id).AppendLine()
        sb.AppendKeyValue("Data", CreateDataSetLogMessage(dataDocument.Data))

        Return sb.ToString
    End Function

    Friend Function CreateServerResponseLogMessage(serverResponse As Lib02.Communication.ServerResponse, dataDocument As MELVANIA.Data.IDataDocument) As String
        Dim sb As New StringBuilder
        ' The response part is written without its data, because the document's own data follows
        ' in the document part.
        sb.AppendLine(CreateServerResponseLogMessage(serverResponse, False))
        sb.AppendLine()
        sb.Append(CreateDataDocumentLogMessage(dataDocument))

        Return sb.ToString
    End Function


    Private Function CreateDataSetLogMessage(dataSet As DataSet) As String
        Return dataSet.ToXml
    End Function

#Region "Get"

    ''' <summary>
    ''' Nothing becomes an UnknonwError ResponseException. Code -2001 becomes
    ''' RecordNotFoundException. Any other non-Normal code except -247 becomes a ResponseException.
    ''' With -247 the method returns without throwing or logging. Only a Normal response logs its
    ''' error message as a warning and each of its server messages.
    ''' </summary>
    Public Shared Sub CheckServerResponse(response As Lib02.Communication.ServerResponse)
        If response Is Nothing Then Throw New ResponseException(PatConstants.enumReturnCode.UnknonwError)
        If CInt(response.ServerErrorCode) = -2001 Then
            Throw New RecordNotFoundException(response)
        End If
        If response.ServerErrorCode <> PatConstants.enumReturnCode.Normal AndAlso CInt(response.ServerErrorCode) <> -247 Then
            Throw New ResponseException(response)
        End If

        If response.ServerErrorCode <> PatConstants.enumReturnCode.Normal Then Return
        Dim serverErrorMessage = response.GetErrorMessage
        If Not String.IsNullOrWhiteSpace(serverErrorMessage) Then
            Logging.Logger.Log(New Logging.LogEntry(serverErrorMessage, response.ServerExceptionInfo, Logging.LogLevel.Warning, New Logging.LogCaller("Connector")))
        End If
        If response.ServerMessages IsNot Nothing Then
            For Each serverMessage In response.ServerMessages
                Logging.Logger.Log(serverMessage, "Connector")
            Next
        End If
    End Sub

    Public Shared Function GetDataSet(response As Lib02.Communication.ServerResponse, context As String) As DataSet
        CheckServerResponse(response)
        ' Takes only the first data set for the given context from the response.
        Return response.GetFirstDataOf(context)
    End Function

    Public Function GetAllItems(context As String) As DataSet

        ' Sends the default filter and reads the result from the "PS.LIST" data.
        Return GetDataSet(Me.DoQuery(context, Requests.Request.GetDefaultFilter.ToDataSet), "PS.LIST")

    End Function

    Public Function GetAllItems(context As String, request As DataSet) As DataSet
        Return GetDataSet(Me.DoQuery(context, request), "PS.LIST")
    End Function

    Public Function GetAllItems(request As MELVANIA.Connect.Requests.IRequest) As DataSet
        Return GetDataSet(Me.DoQuery(request), "PS.LIST")
    End Function

    ''' <param name="context">context without .INFI</param>
    Friend Function GetAllInfiItems(context As String) As DataSet
        ' Lists with "INFI" and number 0; the overload below takes the number from the caller.
        Return GetAllItems(Requests.RequestFactory.CreateListRequest(context, "INFI", 0))
    End Function
    ''' <param name="context">context without .INFI</param>
    Friend Function GetAllInfiItems(context As String, infiNumber As Integer) As DataSet
        Return GetAllItems(Requests.RequestFactory.CreateListRequest(context, "INFI", infiNumber))
    End Function

    Protected Function GetDocumentCore(context As String, pkey As String, transactionId As String) As Lib02.Communication.ServerResponse
        ' Returns the raw response with fixed flags and multi cardinality. The callers do the
        ' checking.
        Return Me.Connection.GetDocument(context,
                                         pkey,
                                         transactionId,
                                         False,
                                         Lib02.Communication.ServerResponse.enumCardinality.multi,
                                         False,
                                         False,
                                         True,
                                         Nothing)
    End Function

    Public Function GetDocument(context As String, pkey As String) As DataSet
        ' An empty transaction id is passed to the three-argument overload.
        Return GetDocument(context, pkey, String.Empty)
    End Function

    Public Function GetDocument(context As String, pkey As String, transactionId As String) As DataSet
        Try
            ' An empty pkey is rejected before any server call. Only ArgumentException and its
            ' subclasses get context and transactionId attached before rethrow; response
            ' exceptions pass through unchanged.
            ArgumentValidation.ThrowIfNullOrEmpty(pkey, NameOf(pkey))
            Return GetDataSet(GetDocumentCore(context, pkey, transactionId), context)
        Catch ex As ArgumentException
            ex.AddOrUpdateData(NameOf(context), context)
            ex.AddOrUpdateData(NameOf(transactionId), transactionId)
            Throw
        End Try
    End Function

    Public Function GetDataDocument(context As String, pkey As String, transactionId As String) As MELVANIA.Data.IDataDocument
        ' Unlike GetDocument, this does no pkey check; the response is checked before the document
        ' is built.
        Dim response = GetDocumentCore(context, pkey, transactionId)
        CheckServerResponse(response)
        Return TryCreateDataDocument(response, context)
    End Function

    Public Function UpdateDocument(context As String, dataRow As DataRow) As Lib02.Communication.ServerResponse
        Return UpdateDocument(context, dataRow, String.Empty)
    End Function

    Public Function UpdateDocument(context As String, dataRow As DataRow, transactionId As String) As Lib02.Communication.ServerResponse
        ' A non-Normal result throws ResponseException, so a returned response always has code
        ' Normal unless it is Nothing.
        Return ServerResponseValidation(Me.Connection.UpdateDocument(context, dataRow, transactionId, False, Nothing))
    End Function

    Public Sub UpdateDocument(dataDocument As MELVANIA.Data.IDataDocument, transactionId As String)
        ' Only the document's main row is sent.
        UpdateDocument(dataDocument.Context, dataDocument.Data.MainRow, transactionId)
    End Sub

#Region "adrs"

    Public Function GetAllK566Items() As DataSet
        Return GetAllK566Items(0)
    End Function

    Public Function GetAllK566Items(number As Integer) As DataSet
        ' Lists K566 INFI items for the given number.
        Return GetAllInfiItems(Contextual.P6.Context.GetContext("K566"), number)
    End Function
#End Region

#End Region

#Region "Helper"
    ''' <summary>
    ''' Adress
    ''' </summary>
    Public Function GetAdrsItem(id As String) As DataSet
        Return GetAdrsItem(id, String.Empty)
    End Function

    Public Function GetAdrsItem(id As String, transactionId As String) As DataSet
        Return GetDocument("P6.ADRS", id, transactionId)
    End Function

    Public Function GetAdrsItems(ids As String()) As DataSet
        Return GetAdrsItems(ids, String.Empty)
    End Function

    Public Function GetAdrsItems(ids As String(), transactionId As String) As DataSet
        ' One server call per id, merged into a new DataSet under DataSet.Merge rules. An empty
        ' array gives an empty DataSet, a duplicate id is fetched twice, and the first failure
        ' throws and discards what was merged.
        Dim ds As New DataSet
        For Each id In ids
            ds.Merge(GetAdrsItem(id, transactionId))
        Next
        Return ds
    End Function

    Public Function GetAkteItem(id As String) As DataSet
        Return GetAkteItem(id, String.Empty)
    End Function

    Public Function GetAkteItem(id As String, transactionId As String) As DataSet
        Return GetDocument("P6.AKTE", id, transactionId)
    End Function

    Public Function GetAkteItems(ids As String()) As DataSet
        Return GetAkteItems(ids, String.Empty)
    End Function

    Public Function GetAkteItems(ids As String(), transactionId As String) As DataSet
        ' Same per-id fetch and merge as GetAdrsItems, for P6.AKTE.
        Dim ds As New DataSet
        For Each id In ids
            ds.Merge(GetAkteItem(id, transactionId))
        Next
        Return ds
    End Function

    Public Function GetDoVeItem(id As String) As DataSet
        Return GetDoVeItem(id, String.Empty)
    End Function

    Public Function GetDoVeItem(id As String, transactionId As String) As DataSet
        ' Reads one P6.DOVE document with the pkey check and response check of GetDocument.
        Return GetDocument("P6.DOVE", id, transactionId)
    End Function


#End Region

#End Region
End Class
