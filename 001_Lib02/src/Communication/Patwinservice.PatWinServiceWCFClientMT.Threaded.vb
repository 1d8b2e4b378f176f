' Lets many threads call the service contract at once by sending every call through one shared
' ConnectionPool of PatWinServiceWCFClient connections. Each contract method wraps its service
' call in a lambda and passes it to TryInvoke with a priority. A failed call becomes a shared
' exception, a shared failure Protocol or ContentStream, or False. GenQuery and
' GenContentStreamRequest also link the connection to the calling thread in _objectRelations while
' the call runs, so connection events are raised again with that thread, and OnThreadExit can
' abort that thread's server request and drop its connection. Dispose runs OnThreadExit for every
' linked thread before it shuts the pool down.
Imports System.ServiceModel
Imports Lib02.Communication.IO
Imports PatConstants

Namespace Communication

  Partial Public Class PatWinServiceWCFClientMT
    Implements IDisposable, IPatWinServiceWCF

    ''' <summary>
    ''' Read by the pool as well: once True, CreateConnection returns Nothing, Enter hands out no
    ''' connection (so TryInvoke throws TimeoutException), and the purge loop ends.
    ''' </summary>
    Private _isDisposed As Boolean = False
    Private _connectionPool As ConnectionPool
    ''' <summary>
    ''' Holds only connections that GenQuery or GenContentStreamRequest are using right now, each
    ''' with its request id; the event handlers and OnThreadExit look up threads and connections
    ''' here.
    ''' </summary>
    Private _objectRelations As New ObjectRelationCollection
    ''' <summary>
    ''' TryInvoke puts this id into the RelatesTo header of every outgoing message.
    ''' </summary>
    Private ReadOnly _clientId As Xml.UniqueId

    Public Const DefaultAsynchronousWaitOneTimeoutMilliseconds As Int32 = 5000
    Public Const DefaultConnectionsPerInstance As Int32 = 5
    Public Const DefaultShutdownConnectionDelayMilliseconds As Int32 = 500
    Public Const DefaultSynchronousWaitOneTimeoutMilliseconds As Int32 = 1000

    ''' <summary>
    ''' Close timeout that the pool uses when it closes stale or surplus connections on a background
    ''' thread.
    ''' </summary>
    <ComponentModel.DefaultValue(5000)>
    Public Shared AsynchronousCloseConnectionTimeoutMilliseconds As Int32 = DefaultAsynchronousWaitOneTimeoutMilliseconds
    ''' <summary>
    ''' Idle lifetime added to each connection parked in the pool, as in connection +
    ''' _lifetimePeriod; the purge thread closes parked connections whose lifetime has run out, but
    ''' it always keeps the last one.
    ''' </summary>
    Private Shared _lifetimePeriod As TimeSpan = TimeSpan.FromMilliseconds(DefaultShutdownConnectionDelayMilliseconds)
    ''' <summary>
    ''' For a request that is not highest priority, Enter creates a new connection only while open
    ''' plus shutting-down connections stay below this limit; for example, 4 open + 1 closing = 5
    ''' makes the request wait. Exit shuts a released connection down when more than this many are
    ''' open.
    ''' </summary>
    <ComponentModel.DefaultValue(5)>
    Public Shared MaxConnectionsPerInstance As Int32 = DefaultConnectionsPerInstance
    Private Shared _shutdownConnectionDelayMilliseconds As Int32 = DefaultShutdownConnectionDelayMilliseconds

    <ComponentModel.DefaultValue(500)>
    Public Shared Property ShutdownConnectionDelayMilliseconds As Int32
      Get
        Return _shutdownConnectionDelayMilliseconds
      End Get
      Set(value As Int32)
        _shutdownConnectionDelayMilliseconds = value
        'The lifetime has no effect on the current lifetime and only is for new releases instances.
        _lifetimePeriod = TimeSpan.FromMilliseconds(value)
      End Set
    End Property

    Public Event ConnectionOpening(thread As Threading.Thread)
    Public Event ConnectionOpened(thread As Threading.Thread)
    Public Event ConnectionClosing(thread As Threading.Thread)
    Public Event ConnectionClosed(thread As Threading.Thread)
    ''' <summary>
    ''' Raised without a thread, and only for connections currently recorded in _objectRelations.
    ''' </summary>
    Public Event ConnectionFaulted()

    Private Shared _defaultCommunicationException As CommunicationException
    Private Shared _defaultCommunicationExceptionProtocol As Protocol
    Private Shared ReadOnly _defaultCommunicationExceptionContentStream As ContentStream

    ''' <summary>
    ''' Built once and shared, so every failing method throws or returns these same instances. Their
    ''' error code NoInternetConnection marks them as connection failures.
    ''' </summary>
    Shared Sub New()
      _defaultCommunicationException = New ServiceModel.CommunicationException("Unable to connect to server.")
      _defaultCommunicationExceptionContentStream = New ContentStream(enumReturnCode.NoInternetConnection, _defaultCommunicationException.Message)
      _defaultCommunicationExceptionProtocol = New Protocol(True)
      _defaultCommunicationExceptionProtocol.Headers.ErrorCode = enumReturnCode.NoInternetConnection
    End Sub

    ''' <summary>Initializes a new PatWinServiceWCFClientMT object.</summary>
    Private Sub New(connectionFactory As Func(Of PatWinServiceWCFClient),
                    clientId As Xml.UniqueId)

      _clientId = clientId
      ' The pool constructor also starts the background purge thread.
      _connectionPool = New ConnectionPool(Me, connectionFactory, clientId)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
      ' The threads are taken before the flag is set. Each one's server request is aborted and its
      ' connection is removed, and only after that does Shutdown close the remaining connections,
      ' set the wait timeouts to zero and release waiting requests.
      Dim threads As Threading.Thread() = _objectRelations.GetCurrentThreads

      _isDisposed = True
      For index As Int32 = 0 To threads.Length - 1
        OnThreadExit(threads(index))
      Next

      'Wait on all pending requests
      _connectionPool.Shutdown()
    End Sub

    Public ReadOnly Property ConnectionPoolState As ConnectionPoolState
      Get
        Return _connectionPool.State
      End Get
    End Property

#Region "Interface implementations"

    Public Function CheckPatServerConfiguration() As Int32 Implements IPatWinServiceWCF.CheckPatServerConfiguration
      ETWLogging.RalsaliaEventSource.Instance.ClientWCFCheckPatServerConfiguration()
      Dim response As Int32
      ' TryInvoke returns False only on its thread-abort path; a timeout while waiting for a
      ' connection, or a fault from the service call, comes out as an exception instead. Highest
      ' priority may open a connection beyond MaxConnectionsPerInstance rather than wait.
      If _connectionPool.TryInvoke(Function(connection) connection.CheckPatServerConfiguration(), response, enumRequestPriority.highest) Then
        Return response
      Else
        Throw _defaultCommunicationException
      End If
    End Function

    Public Function CountOpenTransactions() As Int32 Implements IPatWinServiceWCF.CountOpenTransactions
      ETWLogging.RalsaliaEventSource.Instance.ClientWCFCountOpenTransactions()
      Dim response As Int32
      If _connectionPool.TryInvoke(Function(connection) connection.CountOpenTransactions(), response, enumRequestPriority.highest) Then
        Return response
      Else
        Throw _defaultCommunicationException
      End If
    End Function

    Public Function DownloadFile(dlReq As DownloadRequest) As DownloadStream Implements IPatWinServiceWCF.DownloadFile
      Dim dlRes As DownloadStream = Nothing
      Dim ex As Exception = Nothing
      ' Two attempts at most. A CommunicationException on the first attempt, such as an aborted
      ' channel, starts a second attempt. Any other exception, or a False result, ends the loop
      ' after that attempt. The final message carries the last error.
      For nTries As Int32 = 0 To 1
        Try
          ETWLogging.RalsaliaEventSource.Instance.ClientWCFDownloadFile(dlReq?.Filename)
          ' Lowest priority waits for a free connection, so it queues behind highest-priority
          ' requests.
          If _connectionPool.TryInvoke(Function(connection) connection.DownloadFile(dlReq), dlRes, enumRequestPriority.lowest) Then
            Return dlRes
          End If
          ex = _defaultCommunicationException
        Catch e As CommunicationException
          ex = e
          '"Channel was aborted" => resume download
          Continue For
        Catch e As Exception
          ex = e
        End Try
        Exit For
      Next
      Throw New Exception("Download failed: " & vbCrLf & ex.Message)
    End Function

    Public Sub UploadFile(filestream As UploadStream) Implements IPatWinServiceWCF.UploadFile
      Dim response As Int32
      Dim ex As Exception
      Try
        ETWLogging.RalsaliaEventSource.Instance.ClientWCFUploadFile()
        ' TryInvoke needs a result type, so the void upload returns a dummy 0; unlike
        ' DownloadFile, it makes no second attempt.
        If _connectionPool.TryInvoke(Function(connection)
                                       connection.UploadFile(filestream)
                                       Return 0
                                     End Function, response, enumRequestPriority.lowest) Then
          Return
        End If
        ex = _defaultCommunicationException
      Catch e As Exception
        ex = e
      End Try
      Throw New Exception("Upload failed: " & vbCrLf & ex.Message)
    End Sub

    Public Function ExitService(request As Protocol) As Protocol Implements IPatWinServiceWCF.ExitService
      ETWLogging.RalsaliaEventSource.Instance.ClientWCFExitService()
      Dim response As Protocol = Nothing
      ' Failure returns the shared failure Protocol, with error code NoInternetConnection, instead
      ' of throwing.
      Return If(_connectionPool.TryInvoke(Function(connection) connection.ExitService(request), response, enumRequestPriority.highest),
                response, _defaultCommunicationExceptionProtocol)

    End Function

    Public Function GenContentStreamRequest(action As enumContentStreamAction, request As ContentStream) As ContentStream Implements IPatWinServiceWCF.GenContentStreamRequest
      ETWLogging.RalsaliaEventSource.Instance.ClientWCFGenContentStreamRequest()
      Dim response As ContentStream = Nothing
      ' The request's own priority and timeout control how long it waits for a pooled connection;
      ' Enter clamps the timeout to the pool's range, which becomes 0 after Shutdown.
      Return If(_connectionPool.TryInvoke(
                      Function(connection)
                        Dim bAbort As Boolean = False
                        Dim threadCurrent As Threading.Thread = Threading.Thread.CurrentThread()
                        Try
                          ' Links the connection to this thread for the length of the call, so
                          ' Opening, Opened, Closing and Closed are raised with this thread.
                          AddChannelFactoryHandlers(connection, Nothing)
                          Return connection.GenContentStreamRequest(action, request)
                        Catch ex As Threading.ThreadAbortException
                          bAbort = True
                          Return _defaultCommunicationExceptionContentStream
                        Finally
                          ' Short-circuit: after a normal return, the handlers are always removed.
                          ' After an abort, OnThreadExit already removed the link and dropped the
                          ' connection, so the handlers are removed here only if it found nothing
                          ' to do.
                          If Not bAbort OrElse Not OnThreadExit(threadCurrent) Then
                            RemoveChannelFactoryHandlers(connection)
                          End If
                        End Try
                      End Function, response, request.Priority, request.MillisecondsTimeout), response, _defaultCommunicationExceptionContentStream)
    End Function

    Public Function GenQuery(request As Protocol) As Protocol Implements IPatWinServiceWCF.GenQuery
      Dim response As Protocol = Nothing
      Return If(_connectionPool.TryInvoke(
                       Function(connection)
                         Dim bAbort As Boolean = False
                         Dim threadCurrent As Threading.Thread = Threading.Thread.CurrentThread()
                         Try
                           ' The request id is stored so OnThreadExit can ask the server to abort
                           ' this exact request.
                           AddChannelFactoryHandlers(connection, request.Headers.RequestId)
                           ETWLogging.RalsaliaEventSource.Instance.ClientWCFGenQuery()
                           Return connection.GenQuery(request)
                         Catch ex As Threading.ThreadAbortException
                           bAbort = True
                           Return _defaultCommunicationExceptionProtocol
                         Finally
                           If Not bAbort OrElse Not OnThreadExit(threadCurrent) Then
                             RemoveChannelFactoryHandlers(connection)
                           End If
                         End Try
                       End Function,
                       response, request.Headers.Priority, request.Headers.MillisecondsTimeout), response, _defaultCommunicationExceptionProtocol)
    End Function

    Public Function GetMaxChunkSize() As Int64 Implements IPatWinServiceWCF.GetMaxChunkSize
      ETWLogging.RalsaliaEventSource.Instance.ClientWCFGetMaxChunkSize()
      Dim response As Int64
      ' Normal priority uses the same waiting queue as lowest; only highest has its own queue,
      ' which is served first when a connection frees up.
      If _connectionPool.TryInvoke(Function(connection) connection.GetMaxChunkSize(), response, enumRequestPriority.normal) Then
        Return response
      Else
        Throw _defaultCommunicationException
      End If
    End Function

    Public Function GetRecordStructure(request As Protocol) As Protocol Implements IPatWinServiceWCF.GetRecordStructure
      Dim response As Protocol = Nothing
      ETWLogging.RalsaliaEventSource.Instance.ClientWCFGetRecordStructure()
      Return If(_connectionPool.TryInvoke(Function(connection) connection.GetRecordStructure(request), response, request.Headers.Priority),
                response, _defaultCommunicationExceptionProtocol)
    End Function

    Public Function ImportCertification(request As Protocol) As Protocol Implements IPatWinServiceWCF.ImportCertification
      Dim response As Protocol = Nothing
      ETWLogging.RalsaliaEventSource.Instance.ClientWCFImportCertification()
      Return If(_connectionPool.TryInvoke(Function(connection) connection.ImportCertification(request), response, request.Headers.Priority),
             response, _defaultCommunicationExceptionProtocol)
    End Function

    Public Function InitService(request As Protocol) As Protocol Implements IPatWinServiceWCF.InitService
      Dim response As Protocol = Nothing
      ETWLogging.RalsaliaEventSource.Instance.ClientWCFInitService()
      Return If(_connectionPool.TryInvoke(Function(connection) connection.InitService(request), response, enumRequestPriority.highest),
                response, _defaultCommunicationExceptionProtocol)
    End Function

    Public Sub InternalMemoryUsage(id As String) Implements IPatWinServiceWCF.InternalMemoryUsage
      ETWLogging.RalsaliaEventSource.Instance.ClientWCFInternalMemoryUsage()
      Dim response As Int32
      ' The result is ignored: a failure is not reported to the caller, although exceptions from
      ' TryInvoke still propagate.
      _connectionPool.TryInvoke(Function(connection)
                                  connection.InternalMemoryUsage(id)
                                  Return 0
                                End Function, response, enumRequestPriority.lowest)
    End Sub

    Public Function Ping(request As Protocol) As Boolean Implements IPatWinServiceWCF.Ping
      ETWLogging.RalsaliaEventSource.Instance.ClientWCFPing()
      Dim response As Boolean
      ' A failed ping yields False rather than an exception.
      Return If(_connectionPool.TryInvoke(Function(connection) connection.Ping(request), response, enumRequestPriority.lowest),
                response, False)
    End Function

    Public Function RegisterClientCertification(request As Protocol) As Protocol Implements IPatWinServiceWCF.RegisterClientCertification
      Dim response As Protocol = Nothing
      ETWLogging.RalsaliaEventSource.Instance.ClientWCFRegisterClientCertification()
      Return If(_connectionPool.TryInvoke(Function(connection) connection.RegisterClientCertification(request), response, request.Headers.Priority),
                response, _defaultCommunicationExceptionProtocol)
    End Function

    Public Function TestService(version As String) As Int32 Implements IPatWinServiceWCF.TestService
      ETWLogging.RalsaliaEventSource.Instance.ClientWCFTestService()
      Dim response As Int32
      If _connectionPool.TryInvoke(Function(connection) connection.TestService(version), response, enumRequestPriority.normal) Then
        Return response
      Else
        Throw _defaultCommunicationException
      End If
    End Function

#End Region

    Friend WriteOnly Property CallbackClientInitializer As Action(Of PatWinServiceWCFClient)
      Set(value As Action(Of PatWinServiceWCFClient))
        ' If the pool is empty, setting an initializer creates one initialized connection at once;
        ' the same initializer later rebuilds a connection whenever the pool drops to zero.
        _connectionPool.ConnectionInitializer = value
      End Set
    End Property

    'The functions dealing with the binding between threads and Communicator objects
#Region "Communicator Bindings"

    Private Sub AddChannelFactoryHandlers(connection As PatWinServiceWCFClient, requestId As String)
      If connection IsNot Nothing Then
        ' Recorded before the handlers are attached, so events raised during the call can find the
        ' thread.
        _objectRelations.Add(connection, requestId)
        AddHandler connection.Opening, AddressOf ConnectionOpeningHandler
        AddHandler connection.Opened, AddressOf ConnectionOpenedHandler
        AddHandler connection.Closing, AddressOf ConnectionClosingHandler
        AddHandler connection.Closed, AddressOf ConnectionClosedHandler
        AddHandler connection.Faulted, AddressOf ConnectionFaultedHandler
      End If
    End Sub

    ''' <summary>
    ''' Must mirror AddChannelFactoryHandlers, or events from a reused connection would go to the
    ''' wrong thread.
    ''' </summary>
    Private Sub RemoveChannelFactoryHandlers(connection As PatWinServiceWCFClient)
      If connection IsNot Nothing Then
        RemoveHandler connection.Opening, AddressOf ConnectionOpeningHandler
        RemoveHandler connection.Opened, AddressOf ConnectionOpenedHandler
        RemoveHandler connection.Closing, AddressOf ConnectionClosingHandler
        RemoveHandler connection.Closed, AddressOf ConnectionClosedHandler
        RemoveHandler connection.Faulted, AddressOf ConnectionFaultedHandler
        _objectRelations.Remove(connection)
      End If
    End Sub

    Private Sub ConnectionFaultedHandler(sender As Object, e As PatWinServiceWCFClient.EventArgs)
      ' Filters out faults from pooled connections that no tracked call is using.
      If _objectRelations.ContainsConnection(TryCast(sender, PatWinServiceWCFClient)) Then
        RaiseEvent ConnectionFaulted()
      End If
    End Sub

    Private Sub ConnectionOpenedHandler(sender As Object, e As PatWinServiceWCFClient.EventArgs)
      Dim thread As Threading.Thread = Nothing
      ' Events from connections with no linked thread are dropped.
      If _objectRelations.TryGetThread(sender, thread) Then
        RaiseEvent ConnectionOpened(thread)
      End If
    End Sub

    Private Sub ConnectionOpeningHandler(sender As Object, e As PatWinServiceWCFClient.EventArgs)
      Dim thread As Threading.Thread = Nothing
      If _objectRelations.TryGetThread(sender, thread) Then
        RaiseEvent ConnectionOpening(thread)
      End If
    End Sub

    Private Sub ConnectionClosingHandler(sender As Object, e As PatWinServiceWCFClient.EventArgs)
      Dim thread As Threading.Thread = Nothing
      If _objectRelations.TryGetThread(sender, thread) Then
        RaiseEvent ConnectionClosing(thread)
      End If
    End Sub

    Private Sub ConnectionClosedHandler(sender As Object, e As PatWinServiceWCFClient.EventArgs)
      Dim thread As Threading.Thread = Nothing
      If _objectRelations.TryGetThread(sender, thread) Then
        RaiseEvent ConnectionClosed(thread)
      End If
    End Sub

    ''' <summary>
    ''' Returns True only when the thread had a linked connection; callers use this to know the link
    ''' and handlers were already cleaned up.
    ''' </summary>
    Public Function OnThreadExit(thread As Threading.Thread) As Boolean
      If thread IsNot Nothing Then
        Dim aborted As PatWinServiceWCFClient = Nothing
        If _objectRelations.TryGetValue(thread, aborted) Then
          'Remove this link a new controll is linked to this thread
          Dim RequestId As String = _objectRelations.GetRequestId(aborted)
          ' The server abort is skipped when no server connection exists or when the request had
          ' no id, as with GenContentStreamRequest, which records Nothing.
          If _serverConnection IsNot Nothing AndAlso Not String.IsNullOrEmpty(RequestId) Then
            _serverConnection.AbortRequest(RequestId)
          End If
          ' RemoveConnection takes the connection out of the pool, closes it on a background
          ' thread and, if there is room below MaxConnectionsPerInstance, wakes a waiting request.
          _connectionPool.RemoveConnection(aborted)
          _objectRelations.Remove(aborted)
          Return True
        End If
      End If
      Return False
    End Function
#End Region
  End Class
End Namespace
