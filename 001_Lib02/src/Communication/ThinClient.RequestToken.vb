' Turns named server actions into Command objects and sends them through the owning ThinClient,
' along with helper types that track and control those requests. Each Command factory packs its
' arguments into a fresh or supplied DataSet as server parameters, target info or filter info, and
' binds them to an action name and a context. Invoke, BeginInvoke and EndInvoke then pass those
' stored values to the client's GenQuery, BeginGenQuery or EndGenQuery. A RequestToken is tied to
' one ThinClient and records the start time, thread and id of the request in progress, raises
' Requesting and Requested, and can abort it. GUIActions keeps a shared per-thread suspend
' counter, and the WinForms and WPF clients read it in Await to decide whether to pump messages
' while waiting. PingTimer pings the client's current server connection from a background thread.
Option Explicit On
Option Strict Off

Imports System.Collections.Generic
Imports System.Globalization
Imports System.Threading
Imports Lib02.Communication.DataFacade
Imports Lib02.Database
Imports Lib02.Disposers
Imports Lib02.FacadeHelper
Imports Lib02.Reflection
Imports Lib02.Creators
Imports Lib02.DomainObjects
Imports Lib02.Security
Imports Lib02.Communication.Caching
Imports Lib02.Communication.Legacy.Wcf
Imports System.Data
Imports Lib04.Query
Imports Lib04.Common.Generic
Imports PatConstants
Imports PatConstants.StringConverter
Imports PatConstants.Table
Namespace Communication
Partial Public Class ThinClient
    Implements IDisposable

    Partial Private Class Command

        ''' <summary>
        ''' Each access of the getter builds a new DataSet and a new Command, so nothing is shared
        ''' between calls. The same context value is sent as the "targetContext" parameter and is
        ''' also used as the command context.
        ''' </summary>
        Public Shared ReadOnly Property GetExtendedPatternSearchResultCommand(
            ByVal thinClient As ThinClient,
            ByVal context As String,
            ByVal text As String,
            ByVal maxCount As String,
            Optional requestToken As RequestToken = Nothing
            ) As Command
            Get
                Dim data As DataSet = New DataSet()
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "targetContext", GetType(String), context)
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "textfield", GetType(String), text)
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "maxCount", GetType(Integer), maxCount)
                Return New Command(thinClient, "GetPatternSearchServiceResult", context, data, Nothing, requestToken)

            End Get
        End Property

        ''' <summary>
        ''' The whole context array travels as one String() parameter, while the command itself runs
        ''' in the fixed context "NONE". The start index goes under the name "NONE.STARTROW".
        ''' </summary>
        Public Shared ReadOnly Property GetAutoSuggestResultCommand(
            ByVal thinClient As ThinClient,
            ByVal context As String(),
            ByVal text As String,
            ByVal startindex As String,
            ByVal maxCount As String,
            Optional ByVal orderByLastModified As Boolean = False,
            Optional requestToken As RequestToken = Nothing
            ) As Command
            Get
                Dim data As DataSet = New DataSet()
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "targetContext", GetType(String()), context)
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "textfield", GetType(String), text)
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "maxCount", GetType(Integer), maxCount)
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "NONE.STARTROW", GetType(Integer), startindex)
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "ORDERBYLASTMODIFIEDDATE", GetType(Boolean), orderByLastModified)
                Return New Command(thinClient, "GetAutosuggestServiceResult", "NONE", data, Nothing, requestToken)
            End Get
        End Property


        ''' <summary>
        ''' The target info uses infoContext, and baseContext is passed only inside the field-info
        ''' request. The command always runs in the fixed context "GS.INFI", whichever contexts are
        ''' given.
        ''' </summary>
        Public Shared ReadOnly Property GetFieldInfoCommand(
                    client As ThinClient,
                    baseContext As String,
                    infoContext As String,
                    basePKey As String,
                    qMode As String,
                    infoCondParam As String,
                    requestToken As RequestToken) As Command
            Get
                Dim data As New DataSet()
                ' The firm comes from the client's identity, so the client must already have an
                ' identity when this getter runs.
                DataFacade.AddTargetInfo(data, client._identity.Firm, infoContext)
                DataFacadeRequest.AddFieldInfoRequest(
                            data,
                            Nothing, IntPtr.Zero, Nothing, Nothing, Nothing,
                            qMode,
                            infoCondParam,
                            infoContext,
                            baseContext,
                            client._identity.Firm,
                            basePKey,
                            True,
                            PatConstants.enumFieldInfoType.none
                        )
                Return New Command(client, "GetFieldInfo", "GS.INFI", data, Nothing, requestToken)
            End Get
        End Property

        ''' <summary>
        ''' The key is sent twice: once inside the history doc info and once as the "histtargetpkey"
        ''' parameter. The context is also sent both as a parameter and as the command context.
        ''' </summary>
        Public Shared ReadOnly Property GetHistoryCommand(
                    client As ThinClient,
                    context As String,
                    pKey As String,
                    requestToken As RequestToken
                    ) As Command
            Get
                Dim data As New DataSet()
                DataFacade.AddDocInfo(PatConstants.enumDocInfoType.history, data, client._identity.Firm, context, pKey, 0)
                DataFacadeRequest.AddServerParam(data, "histtargetpkey", GetType(String), pKey)
                DataFacadeRequest.AddServerParam(data, "targetcontext", GetType(String), context)
                Return New Command(client, "getHistory", context, data, Nothing, requestToken)
            End Get
        End Property

        ''' <summary>
        ''' The action takes no DataSet, only its name and the context "NONE". GetServerInfoCommand,
        ''' GetDBConnectionStringCommand and GetUniqueDBIdentifier below follow the same pattern.
        ''' </summary>
        Public Shared ReadOnly Property GetMiningServiceInfoCommand(
            client As ThinClient, requestToken As RequestToken) As Command
            Get
                Return New Command(client, "getMiningServiceInfo", "NONE", Nothing, Nothing, requestToken)
            End Get
        End Property

        ''' <summary>
        ''' The column name, qMode and forceQMode are always sent.
        ''' </summary>
        Public Shared ReadOnly Property GetNGenCommand(
                    client As ThinClient, context As String, columnName As String, tableName As String,
                    qMode As String, forceQMode As Boolean, requestToken As RequestToken) As Command
            Get
                Dim data As New DataSet()
                DataFacade.AddTargetInfo(data, client._identity.Firm, context)
                DataFacadeRequest.AddServerParam(data, "columnname", GetType(String), columnName)
                ' The table-name parameter is added only when tableName has text, so for Nothing
                ' or "" the server receives no such parameter at all.
                If Not String.IsNullOrEmpty(tableName) Then _
                        DataFacadeRequest.AddServerParam(data, "tablenname", GetType(String), tableName)
                DataFacadeRequest.AddServerParam(data, "qmode", GetType(String), qMode)
                DataFacadeRequest.AddServerParam(data, "forceQMode", GetType(Boolean), forceQMode)
                Return New Command(client, "GetNGen", context, data, Nothing, requestToken)
            End Get
        End Property

        Public Shared ReadOnly Property GetServerInfoCommand(
            client As ThinClient, requestToken As RequestToken) As Command
            Get

                Return New Command(client, "GetServerInfo", "NONE", Nothing, Nothing, requestToken)

            End Get
        End Property


        Public Shared ReadOnly Property GetDBConnectionStringCommand(
                    client As ThinClient, requestToken As RequestToken) As Command
            Get
                Return New Command(client, "GetDBConnectionString", "NONE", Nothing, Nothing, requestToken)
            End Get
        End Property
        Public Shared ReadOnly Property GetUniqueDBIdentifier(
                   client As ThinClient, requestToken As RequestToken) As Command
            Get
                Return New Command(client, "GetUniqueDBIdentifier", "NONE", Nothing, Nothing, requestToken)

            End Get
        End Property
        ''' <summary>
        ''' This is the only factory here that passes a main-row cardinality, using the Command
        ''' overload that accepts one.
        ''' </summary>
        Public Shared ReadOnly Property GetRawDocumentCommand(
                    client As ThinClient, context As String, pKey As String,
                    mainRowCardinality As ServerResponse.enumCardinality, requestToken As RequestToken) As Command
            Get
                Dim data As New DataSet()
                ' An empty or Nothing key switches to a "NONE.PKEY" filter with the value "%". Any
                ' other key uses an exact match on "NONE.PKEYEXACT".
                If String.IsNullOrEmpty(pKey) Then
                    DataFacadeRequest.AddFilterInfo(data, "NONE.PKEY", "A", "%", True)
                Else
                    DataFacadeRequest.AddFilterInfo(data, "NONE.PKEYEXACT", "A", pKey, True)
                End If
                DataFacade.AddTargetInfo(data, client._identity.Firm, context)
                Return New Command(client, "GetRawRecord", context, data, Nothing, mainRowCardinality, requestToken)
            End Get
        End Property


        Public Shared ReadOnly Property InitContextCommand(
                    client As ThinClient, context As String, requestToken As RequestToken) As Command
            Get
                Dim data As New DataSet()
                DataFacade.AddTargetInfo(data, client._identity.Firm, context)
                Return New Command(client, "InitContext", context, data, Nothing, requestToken)
            End Get
        End Property


        ''' <summary>
        ''' The query key is written into the target-info table, not sent as a separate server
        ''' parameter. The command runs in the fixed context "PS.QERY", while targetContext reaches
        ''' the server only through the target info.
        ''' </summary>
        Public Shared ReadOnly Property InitQueryCommand(
                    client As ThinClient, targetContext As String, qeryPKey As String,
                    requestToken As RequestToken) As Command
            Get
                Dim data As New DataSet
                Dim dt As DataTable = DataFacade.AddTargetInfo(data, client._identity.Firm, targetContext)
                If Not String.IsNullOrEmpty(qeryPKey) Then
                    ' The QERYPKEY column is added only if AddTargetInfo did not already create
                    ' it.
                    Dim dc As DataColumn = dt.Columns.Item("QERYPKEY")
                    If dc Is Nothing Then _
                        dc = dt.Columns.Add("QERYPKEY")
                    ' Writing to row 0 assumes that AddTargetInfo returns a table with at least
                    ' one row.
                    dt.Rows.Item(0)(dc) = qeryPKey
                End If
                Return New Command(client, "InitQuery", "PS.QERY", data, Nothing, requestToken)
            End Get
        End Property


        Public Shared ReadOnly Property NewDocumentCommand(
                    client As ThinClient, context As String,
                    templatePKey As String, requestToken As RequestToken) As Command
            Get
                Dim data As New DataSet()
                DataFacade.AddTargetInfo(data, client._identity.Firm, context)
                ' With a template key, the action becomes "GetCopyForUpdate" filtered to that
                ' exact key. With no template key it is a plain "NewRecord".
                If Not String.IsNullOrEmpty(templatePKey) Then
                    DataFacadeRequest.AddFilterInfo(data, "NONE.PKEYEXACT", "A", templatePKey, True)
                    Return New Command(client, "GetCopyForUpdate", context, data, Nothing, requestToken)
                Else
                    Return New Command(client, "NewRecord", context, data, Nothing, requestToken)
                End If
            End Get
        End Property


        ''' <summary>
        ''' In this overload a key from the parameters only adds an exact-key filter; the action
        ''' stays "NewRecord" rather than switching to "GetCopyForUpdate" as in the overload above.
        ''' </summary>
        Public Shared ReadOnly Property NewDocumentCommand(
                    client As ThinClient, context As String,
                    serverParameters As ServerParameterCollection, requestToken As RequestToken) As Command
            Get
                Dim data As New DataSet()

                DataFacade.AddTargetInfo(data, client._identity.Firm, context)
                If Not serverParameters Is Nothing Then
                    ' Passing Nothing as the table name here differs from UpdateDocumentCommand,
                    ' which passes its main table name.
                    serverParameters.AppendServerParameters(data, Nothing)

                    ' A key filter is added only when the collection also implements IPatternPKey
                    ' and its PKey has text. A plain parameter collection adds parameters but
                    ' never a filter.
                    Dim pkey As ServerParameterCollection.IPatternPKey = TryCast(serverParameters, ServerParameterCollection.IPatternPKey)

                    If Not pkey Is Nothing Then
                        Dim patPKey As String = pkey.PKey
                        If Not String.IsNullOrEmpty(patPKey) Then
                            DataFacadeRequest.AddFilterInfo(data, "NONE.PKEYEXACT", "A", patPKey, True)
                        End If
                    End If

                End If

                Return New Command(client, "NewRecord", context, data, Nothing, requestToken)
            End Get
        End Property
        Public Shared ReadOnly Property RemoveDBLockCommand(
                client As ThinClient, context As String,
                pKey As String, requestToken As RequestToken
                ) As Command
            Get
                Dim data As New DataSet
                DataFacadeRequest.AddServerParam(data, "targetpkey", GetType(String), pKey)
                DataFacade.AddTargetInfo(data, client._identity.Firm, context)
                Return New Command(client, "RemoveDBLocks", context, data, Nothing, requestToken)
            End Get
        End Property

        ''' <summary>
        ''' The filter and the parameters are added to the caller's own DataSet, not to a copy. That
        ''' DataSet is then sent as is, along with the transaction id.
        ''' </summary>
        Public Shared ReadOnly Property UpdateDocumentCommand(
                    client As ThinClient, context As String, pKey As String,
                    data As DataSet, transactionId As String, serverParameters As ServerParameterCollection,
                    mainTableName As String, requestToken As RequestToken) As Command
            Get

                DataFacadeRequest.AddFilterInfo(data, "NONE.PKEYEXACT", "A", pKey, True)
                If Not serverParameters Is Nothing Then
                    serverParameters.AppendServerParameters(data, mainTableName)
                End If

                Return New Command(client, "RequestUpdate", context, data, transactionId, requestToken)
            End Get
        End Property

        ''' <summary>
        ''' The caller's DataSet and query descriptor are left as they were. The dataset is copied,
        ''' and the descriptor's filter items are restored after the request is built.
        ''' </summary>
        Public Shared ReadOnly Property UpdateListCommand(
                    client As ThinClient, queryDescriptor As QueryDescriptor,
                    data As DataSet, transactionId As String, requestToken As RequestToken) As Command
            Get
                'remove unchanged rows from dataset
                Dim filterItems As FilterItemDescriptor() = queryDescriptor.FilterItems.ToArray()

                Dim context As String = queryDescriptor.Context

                ' DataSet.Copy keeps the row states, so the RowState test below still tells which
                ' rows the user changed.
                data = data.Copy()
                ' Assumes that a table named "LISTING" exists; without it dt is Nothing and the
                ' loop fails.
                Dim dt As DataTable = data.Tables("LISTING")
                ' The loop runs backwards because deleting an Unchanged row and then accepting
                ' changes removes it from Rows. For example, rows [Unchanged, Modified, Unchanged]
                ' are visited at 2, 1, 0, and only the Modified row is left.
                For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                    Dim dr As DataRow = dt.Rows(i)
                    If dr.RowState = DataRowState.Unchanged Then
                        dr.Delete()
                        dr.AcceptChanges()
                    End If
                Next i


                ' The filter info is built from the descriptor while its filter items are empty.
                ' The saved array is put back right afterwards so the descriptor looks the same to
                ' later callers.
                queryDescriptor.FilterItems.Clear()
                dt = DataFacadeRequest.AddFilterInfo(data, queryDescriptor)

                If filterItems.Length > 0 Then queryDescriptor.FilterItems.AddRange(filterItems)

                DataFacade.AddTargetInfo(data, client._identity.Firm, context)
                ' The transaction id and firm are also stored as extended properties on the filter
                ' table returned by AddFilterInfo.
                dt.ExtendedProperties("TransId") = transactionId
                dt.ExtendedProperties("Firm") = client._identity.Firm

                ' The command always runs in "PS.LIST", while the query's own context reaches the
                ' server through the target info.
                Return New Command(client, "RequestUpdate", "PS.LIST", data, transactionId, requestToken)
            End Get

        End Property

        ''' <summary>
        ''' The target context is fixed to "P6.DOVE" and sent as a parameter, while the command
        ''' context is "NONE". Both counters default to -1 and are sent exactly as given.
        ''' </summary>
        Public Shared ReadOnly Property UpdateDoveTxtDatumCommand(
            ByVal thinClient As ThinClient,
            pkey As String,
            Optional ANZTXTSEITE As Integer = -1,
            Optional ANZTXTAUFZ As Integer = -1,
            Optional requestToken As RequestToken = Nothing
            ) As Command
            Get

                Dim data As DataSet = New DataSet()
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "targetContext", GetType(String), "P6.DOVE")
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "targetpkey", GetType(String), pkey)
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "updateDoveANZTXTSEITE", GetType(Integer), ANZTXTSEITE)
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "updateDoveANZTXTAUFZ", GetType(String), ANZTXTAUFZ)
                Return New Command(thinClient, "UpdateDoveTXTDATUM", "NONE", data, Nothing, requestToken)

            End Get
        End Property

        ''' <summary>
        ''' The table passed in is added to the new DataSet itself, not a copy. In ADO.NET a
        ''' DataTable can belong to only one DataSet, so dove_ref must not already belong to another
        ''' one, or Tables.Add throws.
        ''' </summary>
        Public Shared ReadOnly Property UpdateDoveVerbdateiCommand(
            ByVal thinClient As ThinClient,
            dove_ref As System.Data.DataTable,
            Optional autoSync As Boolean = True,
            Optional commitCount As Integer = 100,
            Optional refreshCache As Boolean = True,
            Optional requestToken As RequestToken = Nothing
            ) As Command
            Get

                Dim data As DataSet = New DataSet()
                data.Tables.Add(dove_ref)
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "targetContext", GetType(String), "P6.DOVE")
                ' The Booleans are sent as Integers in the VB convention, True as -1 and False as
                ' 0. For example, autoSync = True and refreshCache = False give -1 and 0.
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "autoSync", GetType(Integer), If(autoSync, -1, 0))
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "commitCount", GetType(Integer), commitCount)
                Global.Lib02.DataFacadeRequest.AddServerParam(data, "refreshCache", GetType(Integer), If(refreshCache, -1, 0))
                Return New Command(thinClient, "UpdateDoveVERBDATEI", "NONE", data, Nothing, requestToken)

            End Get
        End Property


        ''' <summary>
        ''' When the command requires synchronous invocation, the query runs on the calling thread
        ''' and the result is wrapped in an AsyncGenQueryResult. Otherwise the request is started
        ''' through BeginGenQuery. Either way, the caller receives an IAsyncResult to hand to
        ''' EndInvoke.
        ''' </summary>
        Public Function BeginInvoke(
            callback As AsyncCallback,
            asyncState As Object,
            Optional properties As Dictionary(Of String, Object) = Nothing
            ) As IAsyncResult
            Dim r As AsyncGenQueryResult
            If _synchronousInvocationRequired Then
                r = New AsyncGenQueryResult(asyncState, True, properties) With {
                    .Result = _client.GenQuery(
                        _action, _context, _data, _transactionId, _mainRowCardinality, _requestToken
                        )
                    }
                ' On the synchronous path the callback runs on the calling thread before
                ' BeginInvoke returns.
                If callback IsNot Nothing Then callback.Invoke(r)
            Else
                'Begin Request
                r = CType(_client.BeginGenQuery(
                    _action, _context, _data, _transactionId, _mainRowCardinality, _requestToken,
                    callback, asyncState
                    ), AsyncGenQueryResult)
                'Set Properties
                r.SetProperties(properties)
            End If
            ' On the asynchronous path the properties are attached only after BeginGenQuery has
            ' returned. On the synchronous path they are passed to the constructor.
            Return r
        End Function

        ''' <summary>
        ''' Hands the IAsyncResult from BeginInvoke to the client's EndGenQuery to get the
        ''' ServerResponse.
        ''' </summary>
        Public Function EndInvoke(ar As IAsyncResult) As ServerResponse
            Return _client.EndGenQuery(ar)
        End Function

        ''' <summary>
        ''' Blocking call that uses the same stored action, context, data, transaction id,
        ''' cardinality and token as BeginInvoke.
        ''' </summary>
        Public Function Invoke() As ServerResponse
            Return _client.GenQuery(_action, _context, _data, _transactionId, _mainRowCardinality, _requestToken)
        End Function

    End Class

    ''' <summary>
    ''' Base class for helpers that need the ThinClient that owns them; the owner is set once in the
    ''' constructor.
    ''' </summary>
    Public MustInherit Class Extensions
        Protected ReadOnly _owner As ThinClient
        Public Sub New(owner As ThinClient)
            _owner = owner
        End Sub
    End Class

    ''' <summary>
    ''' This is used in the login dialog to set the initial MulChar
    ''' </summary>
    ''' <remarks></remarks>
    Public Class PublicFirmInfos
        Public ReadOnly MULChars As Char()
        Public ReadOnly RetypePasswordRecommended As Boolean

        ''' <summary>
        ''' Plain holder whose two values are fixed at construction.
        ''' </summary>
        Public Sub New(ByVal mulChars As Char(), retypePasswordRecommended As Boolean)
            Me.MULChars = mulChars
            Me.RetypePasswordRecommended = retypePasswordRecommended
        End Sub
    End Class

    ''' <summary>
    ''' Some calls want to put data into the GUI. These actions are collected here.
    ''' For caching purposes is must not be used as input for any other code.
    ''' we want to prohibit the use of Application.DoEvents() outside the RB-Interface (Pat-Classic)
    ''' </summary>
    ''' <remarks></remarks>
    Public MustInherit Class GUIActions
        ''' <summary>
        ''' Maps a thread's hash code to the number of SuspendDoEvents calls it has made that have
        ''' not yet been matched by ResumeDoEvents. Access is always under a lock on the dictionary
        ''' itself, because any thread may change it.
        ''' </summary>
        Private Shared _suppressDoEventCalls As Dictionary(Of Integer, Integer) = New Dictionary(Of Integer, Integer)

        ''' <summary>
        ''' The private constructor on a MustInherit class prevents instances, so only the shared
        ''' members are usable.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>returns false in case suspendDoEvents was called by current thread </summary>
        Public Shared ReadOnly Property AllowDoEvents() As Boolean
            Get
                Dim thr As Thread = Threading.Thread.CurrentThread
                ' Background threads, thread-pool threads and non-STA threads are refused whatever
                ' the dictionary holds. Only an STA foreground thread without an open suspend can
                ' pump messages.
                If thr.IsBackground OrElse thr.IsThreadPoolThread OrElse thr.GetApartmentState() <> ApartmentState.STA Then Return False
                Dim hash As Integer = thr.GetHashCode()
                SyncLock _suppressDoEventCalls
                    Return Not _suppressDoEventCalls.ContainsKey(hash)
                End SyncLock
            End Get
        End Property

        ''' <summary>
        ''' Undoes one SuspendDoEvents for the current thread and returns the count still open. For
        ''' example, two suspends give 2, the first resume returns 1, the second returns 0 and
        ''' removes the entry. Any further resume also returns 0 and changes nothing.
        ''' </summary>
        Public Shared Function ResumeDoEvents() As Integer

            Dim thr As Thread = Threading.Thread.CurrentThread
            Dim hash As Integer = thr.GetHashCode()
            SyncLock _suppressDoEventCalls
                Dim counter As Integer
                If Not _suppressDoEventCalls.TryGetValue(hash, counter) Then Return 0
                counter -= 1
                If counter = 0 Then
                    _suppressDoEventCalls.Remove(hash)
                Else
                    _suppressDoEventCalls(hash) = counter
                End If
                Return counter
            End SyncLock

        End Function

        ''' <summary>
        ''' Suspends nest: each call adds one to the current thread's count, and AllowDoEvents stays
        ''' False until the same number of ResumeDoEvents calls have run.
        ''' </summary>
        Public Shared Sub SuspendDoEvents()

            Dim thr As Thread = Threading.Thread.CurrentThread
            Dim hash As Integer = thr.GetHashCode()
            SyncLock _suppressDoEventCalls
                If _suppressDoEventCalls.ContainsKey(hash) Then
                    _suppressDoEventCalls(hash) += 1
                Else
                    _suppressDoEventCalls.Add(hash, 1)
                End If
            End SyncLock

        End Sub

    End Class

    ''' <summary>
    ''' Waits on an auto-reset event for one interval at a time. A timeout means the interval passed
    ''' quietly and triggers a ping, while a signal either ends the loop or simply starts a fresh
    ''' interval.
    ''' </summary>
    Private Class PingTimer
        Private _ewh As Threading.EventWaitHandle
        Private _owner As ThinClient
        Private _pingInterval As Integer
        Private _thread As Threading.Thread
        Private _flagAbort As Boolean

        Sub New(ByVal owner As ThinClient)
            _ewh = New Threading.EventWaitHandle(False, Threading.EventResetMode.AutoReset)
            _owner = owner
            ' The owner's interval is taken as minutes with a floor of 1. For example, 0 or a
            ' negative value gives 60000 ms, and 5 gives 300000 ms.
            _pingInterval = Math.Max(1, _owner._pingInterval) * 60000
            _thread = New Threading.Thread(AddressOf PingLoop)
            _thread.Priority = Threading.ThreadPriority.Lowest
            ' As a background thread it does not keep the process alive.
            _thread.IsBackground = True
            _thread.Start()
        End Sub

        Public Sub Abort()
            ' The flag is set before signalling, so the woken loop sees it and leaves instead of
            ' treating the wake as a restart.
            _flagAbort = True
            _ewh.Set()
        End Sub

        Private Sub PingLoop()
            Do While True
                Try
                    ' WaitOne returns False on timeout. The connection field is read again on
                    ' every tick, so a replaced connection is used, and a Nothing connection is
                    ' skipped.
                    If Not _ewh.WaitOne(_pingInterval) Then
                        Dim connection As ServerConnection = _owner._serverConnection
                        If Not connection Is Nothing Then
                            connection.Ping()
                        End If
                    Else
                        ' A signal without the abort flag is a Restart. The loop waits again for a
                        ' full interval, which pushes the next ping further out.
                        If _flagAbort Then Exit Do
                    End If
                Catch ex As Threading.ThreadAbortException
                    _ewh.Dispose()
                    Exit Do
                Catch ex As Exception
                End Try
            Loop
        End Sub


        ''' <summary>
        ''' Ends the current wait early so that a new full interval starts. Exceptions from Set are
        ''' ignored.
        ''' </summary>
        Public Sub Restart()
            Try
                _ewh.Set()
            Catch
            End Try
        End Sub

    End Class

    Public Class RequestedEventArgs
        Inherits EventArgs

        Public ReadOnly ErrorCode As PatConstants.enumReturnCode
        ''' <summary>
        ''' True when the request is over: either no requests remain or the error was something
        ''' other than NotConnected. For a content stream, it is true when there was no failure.
        ''' </summary>
        Public ReadOnly RequestCompleted As Boolean
        Public ReadOnly Response As Object

        Public Sub New(response As Object, requestCompleted As Boolean, errorCode As PatConstants.enumReturnCode)
            Me.Response = response
            Me.RequestCompleted = requestCompleted
            Me.ErrorCode = errorCode
        End Sub
    End Class

    ''' <summary>
    ''' Can only be created through the widening conversion from a ThinClient, so each token is
    ''' bound to one client. BeginRequest ignores calls from any other client.
    ''' </summary>
    Public Class RequestToken
        Private _aborted As Boolean = False
        Private _abortRequestMode As enumAbortRequestMode = enumAbortRequestMode.normal
        Private ReadOnly _client As ThinClient
        Private _duration As TimeSpan?
        Public Event Requested As EventHandler(Of RequestedEventArgs)
        Private _requestId As String
        Public Event Requesting As EventHandler
        Private _requestThread As Threading.Thread
        Public StartTimeUtc As DateTime?
        Public Property State As Object
        Private _supportsAbort As Boolean = True
        Public TimeoutMilliseconds As Integer = -1

        Private Sub New(client As ThinClient)
            _client = client
        End Sub

        Public Shared Widening Operator CType(value As ThinClient) As ThinClient.RequestToken
            ' A Nothing client converts to a Nothing token, which leaves the optional token
            ' parameters above set to Nothing.
            If value Is Nothing Then Return Nothing Else Return New ThinClient.RequestToken(value)
        End Operator

        Public ReadOnly Property Aborted As Boolean
            Get
                Return Me._aborted
            End Get
        End Property

        ''' <summary>
        ''' Does nothing after SuppressAbort, or when no request thread is recorded. In abortThread
        ''' mode it aborts the request thread itself. Otherwise it marks the token as aborted and
        ''' closes the connection for that thread, if a connection exists.
        ''' </summary>
        Public Sub AbortRequest()
            If Not _supportsAbort Then Return
            'abort executed per thread since only a particular request should be aborted
            If Not _requestThread Is Nothing Then
                If _abortRequestMode = enumAbortRequestMode.abortThread Then
                    _requestThread.Abort()
                Else
                    Dim connection As ServerConnection = _client._serverConnection
                    If Not connection Is Nothing Then
                        _aborted = True
                        connection.CloseConnection(_requestThread)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Resets the duration, stamps the UTC start time, records the current thread as the
        ''' request thread, and raises Requesting on that thread. It returns False and changes
        ''' nothing when the caller is not the owning client.
        ''' </summary>
        Friend Function BeginRequest(caller As ThinClient) As Boolean
            If caller Is Me._client Then
                _duration = Nothing
                StartTimeUtc = DateTime.UtcNow
                _requestThread = Threading.Thread.CurrentThread
                RaiseEvent Requesting(Me, EventArgs.Empty)
                Return True
            End If
            Return False
        End Function

        Friend Function BeginRequest(caller As ThinClient, request As Protocol) As Boolean
            If BeginRequest(caller) Then
                ' The request id is taken from the protocol headers and stays readable through
                ' RequestId until EndRequest clears it.
                Me._requestId = request.Headers.RequestId
                Return True
            End If
            Return False
        End Function

        Friend Function BeginRequest(caller As ThinClient, abortRequestMode As ThinClient.enumAbortRequestMode) As Boolean
            If BeginRequest(caller) Then
                ' The abort mode is not reset by EndRequest, so it remains in force for later
                ' requests made with this token.
                Me._abortRequestMode = abortRequestMode
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' Returns the final duration once EndRequest has run, the time elapsed so far while a
        ''' request is running, and Nothing before any request has started. For example, a request
        ''' started 2 s ago and not yet ended reports about 2 s.
        ''' </summary>
        Public ReadOnly Property Duration As TimeSpan?
            Get
                If _duration.HasValue Then Return _duration
                If StartTimeUtc.HasValue Then Return DateTime.UtcNow.Subtract(StartTimeUtc.Value)
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Freezes the duration and raises Requested. RequestCompleted is False only when requests
        ''' remain and the error is NotConnected; for example, 1 remaining with NotConnected gives
        ''' False. Clearing the id and thread and restoring abort support makes SuppressAbort apply
        ''' to one request only.
        ''' </summary>
        Friend Sub EndRequest(response As ServerResponse, remainingRequests As Integer)
            If StartTimeUtc.HasValue Then
                _duration = DateTime.UtcNow.Subtract(StartTimeUtc.Value)
            End If
            RaiseEvent Requested(Me,
            New RequestedEventArgs(response, remainingRequests <= 0 OrElse response.ServerErrorCode <> PatConstants.enumReturnCode.NotConnected, response.ServerErrorCode))
            _requestId = Nothing
            _requestThread = Nothing
            _supportsAbort = True
        End Sub

        ''' <summary>
        ''' Same as the ServerResponse overload, except that completion depends on the stream having
        ''' no Failure rather than on the NotConnected code.
        ''' </summary>
        Friend Sub EndRequest(response As Communication.IO.ContentStream, remainingRequests As Integer)
            If StartTimeUtc.HasValue Then
                _duration = DateTime.UtcNow.Subtract(StartTimeUtc.Value)
            End If
            RaiseEvent Requested(Me, New RequestedEventArgs(response, remainingRequests <= 0 OrElse (response.Failure Is Nothing), response.ErrorCode))
            _requestId = Nothing
            _requestThread = Nothing
            _supportsAbort = True
        End Sub

        Public ReadOnly Property RequestId As String
            Get
                Return _requestId
            End Get
        End Property

        Public ReadOnly Property SupportsAbort As Boolean
            Get
                Return _supportsAbort
            End Get
        End Property

        ''' <summary>
        ''' Remains in effect until the next EndRequest switches abort support back on.
        ''' </summary>
        Public Sub SuppressAbort()
            _supportsAbort = False
        End Sub

    End Class

    ''' <summary>
    ''' Wraps a server address string. It converts implicitly from String and Uri and back to
    ''' String.
    ''' </summary>
    Public Class ServiceUri
        ''' <summary>"URL" of the server to comminicate with</summary>
        Private ReadOnly _uri As String

        Private Sub New()
        End Sub

        Private Sub New(ByVal value As String)
            _uri = value
        End Sub

        Public Shared Widening Operator CType(value As String) As ServiceUri
            Return New ServiceUri(value)
        End Operator

        Public Shared Widening Operator CType(value As Uri) As ServiceUri
            ' Uses OriginalString, so the address text is kept exactly as written rather than in
            ' normalised form.
            Return New ServiceUri(If(value Is Nothing, Nothing, value.OriginalString))
        End Operator

        Public Shared Widening Operator CType(value As ServiceUri) As String
            ' A Nothing ServiceUri converts to a Nothing string. Converting a Nothing String,
            ' however, produces a ServiceUri whose value is Nothing.
            Return If(value Is Nothing, Nothing, value._uri)
        End Operator

    End Class

    Private MustInherit Class ThinUIClient
        Inherits ThinSTAClient

        Protected MustOverride Sub DoEvents()

        Protected Sub New(
                    ByVal serviceUri As String,
                    ByVal identity As Identity,
                    ByVal cultureInfo As String,
                    ByVal version As String,
                    ByVal workstation As String,
                    ByVal lan As String,
                    ByVal enableAutoReconnect As Boolean,
                    ByVal clientTypeIdent As ClientTypeIdentifier,
                    pingInterval As Integer)
            MyBase.New(serviceUri, identity, cultureInfo, version, workstation, lan, enableAutoReconnect, clientTypeIdent, pingInterval)
        End Sub

        ''' <summary>
        ''' When the current thread may pump messages, it polls the handle every millisecond and
        ''' runs DoEvents between polls so the UI stays responsive during the wait. Otherwise it
        ''' leaves the wait to the base class.
        ''' </summary>
        Protected Overrides Sub Await(ewh As EventWaitHandle)
            If GUIActions.AllowDoEvents Then
                Do While Not ewh.WaitOne(1)
                    DoEvents()
                Loop
            Else
                MyBase.Await(ewh)
            End If
        End Sub

    End Class

    Private Class ThinWinFormsClient
        Inherits ThinUIClient

        ''' <summary>
        ''' Pumps the WinForms message queue.
        ''' </summary>
        Protected Overrides Sub DoEvents()
            Try
                System.Windows.Forms.Application.DoEvents()
            Catch ex As Exception ' it might happen, when process is closing. Throws an exception that Disposable object would be used
            End Try
        End Sub

        Public Sub New(
                    ByVal serviceUri As String,
                    ByVal identity As Identity,
                    ByVal cultureInfo As String,
                    ByVal version As String,
                    ByVal workstation As String,
                    ByVal lan As String,
                    ByVal enableAutoReconnect As Boolean,
                    ByVal clientTypeIdent As ClientTypeIdentifier,
                    pingInterval As Integer)
            MyBase.New(serviceUri, identity, cultureInfo, version, workstation, lan, enableAutoReconnect, clientTypeIdent, pingInterval)
        End Sub

    End Class

    Private Class ThinWpfClient
        Inherits ThinUIClient

        Protected Overrides Sub DoEvents()
            Try
                Dim d As System.Windows.Threading.Dispatcher = System.Windows.Threading.Dispatcher.CurrentDispatcher
                If d Is Nothing Then
                    ' no dispatcher on current thread (thread has no window message loop?)
                    Return
                End If
                ' Synchronously invoking an empty delegate at Background priority makes the
                ' dispatcher first process the pending work queued at higher priority.
                d.Invoke(New Action(Sub()
                                    End Sub), System.Windows.Threading.DispatcherPriority.Background _
                    )
            Catch ex As Exception
                'it might happen, when process is closing. Throws an exception that Disposable object would be used (q2530)
            End Try
        End Sub

        Public Sub New(
                    ByVal serviceUri As String,
                    ByVal identity As Identity,
                    ByVal cultureInfo As String,
                    ByVal version As String,
                    ByVal workstation As String,
                    ByVal lan As String,
                    ByVal enableAutoReconnect As Boolean,
                    ByVal clientTypeIdent As ClientTypeIdentifier,
                    pingInterval As Integer)
            MyBase.New(serviceUri, identity, cultureInfo, version, workstation, lan, enableAutoReconnect, clientTypeIdent, pingInterval)
        End Sub

    End Class


    Partial Public Class MiningServiceHelper
        ''' <summary>
        ''' Shared across all helpers and overwritten by each new instance, so it always holds the
        ''' client of the most recently constructed helper.
        ''' </summary>
        Protected Friend Shared _thinClient As ThinClient

        Public ReadOnly Property AutoSuggestService As AutoSuggest
        Public ReadOnly Property PatternSearchService As PatternSearch


        Public Sub New(ByVal client As ThinClient)

            _thinClient = client

            ' Both services are process-wide singletons, so every helper exposes the same
            ' instances.
            Me.AutoSuggestService = AutoSuggest.Instance
            Me.PatternSearchService = PatternSearch.Instance

        End Sub

        Partial Public Class AutoSuggest

#Region "Singelton"

            Private Sub New()

            End Sub

            Private Shared _instance As AutoSuggest
            ''' <summary>
            ''' The instance is created on first access and the same one is returned after that.
            ''' </summary>
            Public Shared ReadOnly Property Instance As AutoSuggest
                Get
                    If _instance Is Nothing Then
                        _instance = New AutoSuggest
                    End If
                    Return _instance
                End Get
            End Property

#End Region

        End Class

    End Class
End Class
End Namespace
