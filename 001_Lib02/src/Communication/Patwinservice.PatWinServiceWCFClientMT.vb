Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports Lib02.Common.Generic
Imports Lib02.Communication.IO
Imports PatConstants

Namespace Communication

  Partial Public Class PatWinServiceWCFClientMT

#Region "private types"
    ''' <summary>
    ''' Pool of connections for one PatWinServiceWCFClientMT. The lock on _currentConnections guards
    ''' both connection lists and the handler map, and every Pulse and Abort in this class is issued
    ''' while it is held. Idle connections wait in _notInUseConnections with an expiration date
    ''' until Purge closes them.
    ''' </summary>
    Private Class ConnectionPool
      ''' <summary>
      ''' Holds an entry only while CreateConnection initializes a new connection. The Closed and
      ''' Faulted handlers consult it, so a connection that dies during initialization is dropped
      ''' instead of going through Exit.
      ''' </summary>
      Private _closedOrFaultedHandlers As New Dictionary(Of PatWinServiceWCFClient, Func(Of Boolean))
      Private _abortedConnectionCount As Int64 = 0
      Private ReadOnly _clientId As Xml.UniqueId
      Private _closedConnectionCount As Int64 = 0
      Private ReadOnly _currentConnections As New HashSet(Of PatWinServiceWCFClient)
      Private _currentShutdownConnectionCount As Int32 = 0
      Private _ewhPurge As New Threading.EventWaitHandle(initialState:=False, mode:=Threading.EventResetMode.AutoReset)
      ''' <summary>
      ''' These are the bounds applied to every wait timeout. With -1 and Int32.MaxValue a caller's
      ''' timeout passes unchanged, and a value below -1 becomes -1 (infinite). Shutdown sets both
      ''' to 0, so later waits return at once.
      ''' </summary>
      Private _maxWaitOneTimeoutMilliseconds As Int32 = Int32.MaxValue
      ''' <summary>
      ''' -1 is also the idle wait of Purge, which then lasts until _ewhPurge is set.
      ''' </summary>
      Private _minWaitOneTimeoutMilliseconds As Int32 = -1
      Private ReadOnly _notInUseConnections As New List(Of Lifetime(Of PatWinServiceWCFClient))
      Private ReadOnly _owner As PatWinServiceWCFClientMT
      ''' <summary>
      ''' Handshake between a thread returning a connection (Pulse) and threads waiting for one
      ''' (Wait). _strobe exists only while at least one waiter is registered, and _ack only while
      ''' at least one Pulse runs; the last user of each disposes it.
      ''' </summary>
      Protected Class PendingRequestHelper
        Private _ack As Threading.EventWaitHandle
        Private _connection As PatWinServiceWCFClient
        Private ReadOnly _pool As ConnectionPool
        Private _pulseCounter As Int32 = 0
        Private _pulseResult As Boolean
        Private _strobe As Threading.EventWaitHandle
        Private _waitCounter As Int32 = 0

        Public Sub New(pool As ConnectionPool)
          _pool = pool
        End Sub

        ''' <summary>
        ''' Releases every waiting thread. A released waiter takes _connection if a Pulse left one,
        ''' otherwise it asks the pool for a new connection, which is Nothing once the owner is
        ''' disposed.
        ''' </summary>
        Public Sub Abort()
          'It does not matter how many objects wait with timeout to reuse closing connections.
          'We abort these objects and add them with an infinite timeout to the queue.
          While _strobe IsNot Nothing AndAlso _waitCounter > 0
            SyncLock Me
              ' _strobe is AutoReset, so each Set releases only one waiter; it is repeated until
              ' every waiter has left Wait and decremented _waitCounter.
              _strobe?.Set()
            End SyncLock
            ' Yields so the released waiter can take the lock and leave before the next Set.
            Threading.Thread.Sleep(1)
          End While
        End Sub

        ''' <summary>reuse a waiting connection.</summary>
        Public Function Pulse(connection As PatWinServiceWCFClient) As Boolean
          ' Returns True only if a waiting thread took the given connection. It returns False when
          ' nobody waits or the last waiter left first. A Nothing connection tells the released
          ' waiter to create its own.
          Dim pulseSuccessful As Boolean = False
          Dim pulseLocked As Boolean = False
          Try
            SyncLock Me
              If _strobe Is Nothing Then
                Return False
              End If

              ' The empty Try moves the bookkeeping into a Finally block, which a thread abort
              ' cannot interrupt, so pulseSuccessful and _pulseCounter always change together.
              Try
              Finally
                'All operations must be called in a critical area, because Ack is disposed by Strobe.
                'At the time when Ack is disposed, the method above returns before this operation.
                pulseSuccessful = True
                _pulseCounter += 1
                _ack = If(_ack, New Threading.EventWaitHandle(False, Threading.EventResetMode.ManualReset))
              End Try
            End SyncLock

            Try
              ' Holding the monitor on _ack serializes concurrent Pulse calls, because the
              ' handover goes through the single _connection field. pulseLocked tells the Finally
              ' whether the monitor was acquired.
              Threading.Monitor.Enter(_ack, pulseLocked)

              ' Wait sets this to True after taking the connection. It stays False if the
              ' handshake is released by the last waiter leaving.
              _pulseResult = False

              'Set event and wait for a pending request to return
              _ack.Reset()
              SyncLock Me
                'Quit if a pending request aborts.
                If _strobe Is Nothing Then
                  Return False
                End If

                'A connection is stored and reactivated with this open handle.
                'If we can handshake the connection with a pending request, weithold closing this connection.
                _connection = connection
                ' One Set releases exactly one waiter.
                _strobe.Set()
              End SyncLock

              'If the system aborts a thread, the calling thread is blocked at this point.
              'The active aborted connection is reentered by the exit-statement because this connection can be reused.
              'In this case the connection remains alive but will be aborted after the timeout.
              _ack.WaitOne()

              Return _pulseResult
            Finally
              If pulseLocked Then
                ' Cleared so a waiter released later by Abort or by a Nothing pulse does not pick
                ' up this connection.
                _connection = Nothing
                Threading.Monitor.Exit(_ack)
              End If
            End Try
          Finally
            If pulseSuccessful Then
              SyncLock Me
                'All operations must be called in a critical area, because Ack is disposed if Pulse returns.

                'Dispose _Ack if no second Pulse inquires this object
                _pulseCounter -= 1
                ' Several Pulse calls can share one _ack; only the last one disposes it.
                If _pulseCounter = 0 Then
                  _ack.Dispose()
                  _ack = Nothing
                End If
              End SyncLock
            End If
          End Try
        End Function

        ''' <summary>requests a reusable connection from the pool.</summary>
        Public Sub Wait(ByRef connection As PatWinServiceWCFClient,
                        millisecondsTimeout As Int32)
          ' Blocks up to millisecondsTimeout (-1 waits forever) for a handoff and throws
          ' TimeoutException if none comes. On success, connection holds the handed-over
          ' connection or a newly created one, which is Nothing once the owner is disposed.
          Dim waitSuccessful As Boolean = False
          Try
            SyncLock Me
              ' Same abort-proof Finally as in Pulse, so the counter and the flag checked by the
              ' outer Finally change together.
              Try
              Finally
                'All operations called in a critical area
                waitSuccessful = True

                'Increment the number of pending requests for a connection
                _waitCounter += 1

                'Ack must set before Gate
                _strobe = If(_strobe, New Threading.EventWaitHandle(False, Threading.EventResetMode.AutoReset))
              End Try
            End SyncLock

            'The calling thread is blocked inside the operations until there is a reusable or new connectiopn.
            If _strobe.WaitOne(millisecondsTimeout) Then
              ' The Finally keeps a thread abort from cutting between taking the connection and
              ' setting _ack.
              Try
              Finally
                'The connection is successfully returned to Pool or the mutex (event) is set.
                'If the calling thread aborts at this point, the allocated connection remains in the pool
                'until the next reuse or when the lifetime is expired.
                'This case is very unlikely because this critical section always is very short and will not abort by wait.
                '
                'The connection is taken to reuse. If there is no connection, a new one is created.
                connection = If(_connection,
                                _pool.CreateConnection())
                'The pulse handshake is succesful if reuse a closing connection.
                _pulseResult = True

                SyncLock Me
                  _ack?.Set()
                End SyncLock
              End Try
            Else
              ' The outer Finally still runs, so _waitCounter is decremented on timeout too.
              Throw New TimeoutException
            End If
          Finally
            If waitSuccessful Then
              SyncLock Me
                'Dispose _Strobe if no second Wait invokes this object
                '(except for one exception in critical area: The calling thread is aborted inside the Wait method.)
                _waitCounter -= 1
                ' The last waiter to leave also sets _ack, so a Pulse blocked in _ack.WaitOne
                ' returns with False instead of hanging.
                If _waitCounter = 0 Then
                  _ack?.Set()
                  _strobe.Dispose()
                  _strobe = Nothing
                End If
              End SyncLock
            End If
          End Try
        End Sub
      End Class
#End Region

#Region "Constructor"
      Public Sub New(owner As PatWinServiceWCFClientMT,
                     factory As Func(Of PatWinServiceWCFClient),
                     clientId As Xml.UniqueId)
        _owner = owner
        _clientId = clientId
        _connectionFactory = factory
        ' The purge thread runs from construction until the owner is disposed.
        StartPurgeThread()
      End Sub
#End Region

#Region "member variables and properties"
      Private _connectionFactory As Func(Of PatWinServiceWCFClient)
      Private _connectionInitializer As Action(Of PatWinServiceWCFClient)
      Public Property ConnectionFactory As Func(Of PatWinServiceWCFClient)
        Get
          Return _connectionFactory
        End Get
        Set(value As Func(Of PatWinServiceWCFClient))
          _connectionFactory = value
        End Set
      End Property

      Public Property ConnectionInitializer As Action(Of PatWinServiceWCFClient)
        Get
          Return _connectionInitializer
        End Get
        Set(value As Action(Of PatWinServiceWCFClient))
          SyncLock _currentConnections
            _connectionInitializer = value
            ' When an initializer is set on an empty pool, one connection is created with it at
            ' once and, if creation succeeds, parked idle, so the first request finds it ready.
            If value IsNot Nothing AndAlso _currentConnections.Count = 0 Then
              Dim newConnection As PatWinServiceWCFClient = CreateConnection(value)
              If newConnection IsNot Nothing Then
                _notInUseConnections.Add(newConnection + _lifetimePeriod)
              End If
            End If
          End SyncLock
        End Set
      End Property

      ''' <summary>
      ''' Only enumRequestPriority.highest uses _prhPriority; all other priorities share
      ''' _prhLowestPriority, and pulses serve _prhPriority first.
      ''' </summary>
      Protected ReadOnly _prhLowestPriority As New PendingRequestHelper(Me)
      Protected ReadOnly _prhPriority As New PendingRequestHelper(Me)

      ''' <summary>
      ''' The lambdas read the counters live and without the pool lock, so the values may come from
      ''' slightly different moments.
      ''' </summary>
      Public ReadOnly Property State As ConnectionPoolState = New ConnectionPoolState(Function() _currentConnections.Count,
                                                                                      Function() _notInUseConnections.Count,
                                                                                      Function() _currentShutdownConnectionCount,
                                                                                      Function() _closedConnectionCount,
                                                                                      Function() _abortedConnectionCount)
#End Region

#Region "private methods"
      Private Sub [AddHandler](connection As PatWinServiceWCFClient)
        If connection IsNot Nothing Then
          AddHandler connection.Opening, AddressOf Connection_Opening
          AddHandler connection.Opened, AddressOf Connection_Opened
          AddHandler connection.Closing, AddressOf Connection_Closing
          AddHandler connection.Closed, AddressOf Connection_Closed
          AddHandler connection.Faulted, AddressOf Connection_Faulted
        End If
      End Sub

      Private Sub Connection_Opening(sender As Object, e As PatWinServiceWCFClient.EventArgs)
      End Sub

      Private Sub Connection_Opened(sender As Object, e As PatWinServiceWCFClient.EventArgs)
      End Sub

      Private Sub Connection_Closing(sender As Object, e As PatWinServiceWCFClient.EventArgs)
      End Sub

      ''' <summary>
      ''' Runs for every pooled connection that closes. While the connection is still being created,
      ''' the handler map decides. Otherwise Exit removes it from the pool and wakes a waiter.
      ''' Exceptions are swallowed because this runs inside the connection's event.
      ''' </summary>
      Private Sub Connection_Closed(sender As Object, e As PatWinServiceWCFClient.EventArgs)
        SyncLock _currentConnections
          'Can NOT enter method Close if the connection Close in method ConnectionClosedHandler
          'This situation occures only in case the _Owner dictionary objects has been aborted or disposed
          Dim handler As Func(Of Boolean) = Nothing
          If _closedOrFaultedHandlers.TryGetValue(CType(sender, PatWinServiceWCFClient), handler) AndAlso handler() Then
            Return
          End If
        End SyncLock

        'This liesn to events only in case the _Owner dictionary objects has been aborted or disposed
        Try
          [Exit](CType(sender, PatWinServiceWCFClient))
        Catch ex As Exception
        End Try
      End Sub

      ''' <summary>
      ''' Same routing as Connection_Closed, for a faulted connection.
      ''' </summary>
      Private Sub Connection_Faulted(sender As Object, e As PatWinServiceWCFClient.EventArgs)
        'Handle these objects with its own handlers, if a application specific server error occures in conjunction with CloseConnection
        SyncLock _currentConnections
          'Can NOT enter method Close if the connection Close in method ConnectionFaultedHandler
          'This situation occures only in case the _Owner dictionary objects has been aborted or disposed
          Dim handler As Func(Of Boolean) = Nothing
          If _closedOrFaultedHandlers.TryGetValue(CType(sender, PatWinServiceWCFClient), handler) Then
            If handler() Then Return
          End If
        End SyncLock

        'This liesn to events only in case the _Owner dictionary objects has been aborted or disposed
        Try
          [Exit](CType(sender, PatWinServiceWCFClient))
        Catch ex As Exception
        End Try
      End Sub

      Private Sub [RemoveHandler](connection As PatWinServiceWCFClient)
        If connection IsNot Nothing Then
          RemoveHandler connection.Opening, AddressOf Connection_Opening
          RemoveHandler connection.Opened, AddressOf Connection_Opened
          RemoveHandler connection.Closing, AddressOf Connection_Closing
          RemoveHandler connection.Closed, AddressOf Connection_Closed
          RemoveHandler connection.Faulted, AddressOf Connection_Faulted
        End If
      End Sub

      Private Sub BeginShutdownConnection(connection As PatWinServiceWCFClient,
                                          closeConnectionTimeoutMilliseconds As Int32)
        ' Counted before the thread starts, so Enter and RemoveConnection see the slot as occupied
        ' at once. ShutdownConnection is told not to count it again and decrements it when done.
        Threading.Interlocked.Increment(_currentShutdownConnectionCount)
        'Shutdown the connection in a new high priority thread, if it is to be removed from the connection pool
        Dim thread As New Threading.Thread(Sub(threadState) ShutdownConnection(connection, closeConnectionTimeoutMilliseconds, incrementCurrentShutdownConnectionCount:=False)) With {.Priority = Threading.ThreadPriority.Highest}
        thread.Start()
      End Sub

      Private Shared Function BrokenConnection(connection As PatWinServiceWCFClient) As Boolean
        ' Only Closed and Faulted count as broken; a connection in any other state can still be
        ' reused.
        Return connection.State = CommunicationState.Closed OrElse connection.State = CommunicationState.Faulted
      End Function

      'Wake up ONE peding request
      ''' <summary>Tries to idle conneection to reuse its. If a connection can reuse the function .retruns clue.</summary>
      Private Function CheckForPendingRequest(connection As PatWinServiceWCFClient) As Boolean
        ' The highest-priority queue is served first; the low queue is pulsed only if no priority
        ' request took the connection.
        Return _prhPriority.Pulse(connection) OrElse _prhLowestPriority.Pulse(connection)
      End Function

      Private Function CreateConnection(Optional callbackClientInitializer As Action(Of PatWinServiceWCFClient) = Nothing) As PatWinServiceWCFClient
        ' Returns Nothing once the owner is disposed, when the factory returns Nothing, or when
        ' the connection closes or faults during initialization.
        If _owner._isDisposed Then Return Nothing

        Dim newConnection As PatWinServiceWCFClient = _connectionFactory()
        ' Stays True until the initializer returns. A Closed or Faulted event in that window makes
        ' the handler unhook the connection and set newConnection to Nothing, so it is never added
        ' to the pool.
        Dim isBroken As Boolean = True

        If newConnection IsNot Nothing Then
          _closedOrFaultedHandlers(newConnection) = Function()
                                                      If isBroken AndAlso newConnection IsNot Nothing Then
                                                        'Die Verbindung ist tot, noch bevor Sie sich hingelegt hat.
                                                        'Der Type der Verbindung kann nicht ermitttelt werden.
                                                        [RemoveHandler](newConnection)
                                                        _closedOrFaultedHandlers.Remove(newConnection)
                                                        newConnection = Nothing
                                                      End If
                                                      Return isBroken
                                                    End Function
          [AddHandler](newConnection)

          If callbackClientInitializer IsNot Nothing Then
            callbackClientInitializer(newConnection)
          End If
          isBroken = False

          ' newConnection is Nothing here if the handler dropped it during initialization.
          If newConnection IsNot Nothing Then
            _closedOrFaultedHandlers.Remove(newConnection)
            _currentConnections.Add(newConnection)
          End If
        End If
        Return newConnection
      End Function

      Private Sub Enter(ByRef connection As PatWinServiceWCFClient, priority As enumRequestPriority, millisecondsTimeout As Int32)
        If Not _owner._isDisposed Then
          'Overrides the timeout with a in-house timeout
          millisecondsTimeout = Math.Min(Math.Max(_minWaitOneTimeoutMilliseconds, millisecondsTimeout), _maxWaitOneTimeoutMilliseconds)
          Dim requestHelper As PendingRequestHelper = If(priority = enumRequestPriority.highest, _prhPriority, _prhLowestPriority)

          SyncLock _currentConnections
            Dim ucConnection As PatWinServiceWCFClient = Nothing

            ' The Finally block keeps an abort from landing between taking an entry out of the
            ' idle list and using or closing it.
            Try
            Finally
              ' Walks from the end, so the most recently returned connection is reused first and
              ' the oldest entries at index 0 are left for Purge to expire.
              For index As Int32 = _notInUseConnections.Count - 1 To 0 Step -1
                ucConnection = _notInUseConnections(index).Instance
                _notInUseConnections.RemoveAt(index)
                ' An idle entry whose connection is no longer in _currentConnections was already
                ' removed from the pool and is only closed here.
                If _currentConnections.Contains(ucConnection) Then
                  If BrokenConnection(ucConnection) Then
                    'Connection is broken. Do not reuse it.
                    RemoveConnectionCore(ucConnection)
                  Else
                    'Connection can successfully reused
                    connection = ucConnection
                    Exit For
                  End If
                Else
                  If Not BrokenConnection(ucConnection) Then
                    'A connection that is removed from the connections collection is old and will not be reused. Close this connection.
                    BeginShutdownConnection(ucConnection, AsynchronousCloseConnectionTimeoutMilliseconds)
                  End If
                End If
              Next
              ' Highest priority may exceed MaxConnectionsPerInstance. Other requests only create
              ' a connection while current plus shutting-down connections are below the limit.
              ' With the default of 5, 3 current and 2 closing make a lowest-priority request
              ' wait.
              If connection Is Nothing AndAlso
                         (priority = enumRequestPriority.highest OrElse
                          _currentConnections.Count + _currentShutdownConnectionCount < MaxConnectionsPerInstance) Then
                'Create new connection
                ' hier socket Timeout scheinbar nicht vorhanden, er wird aber sofort error!
                connection = CreateConnection()
              End If
            End Try
          End SyncLock

          ' Waits outside the pool lock, because Pulse is only called by threads holding it.
          If connection Is Nothing Then
            requestHelper.Wait(connection, millisecondsTimeout)
          End If
        End If
      End Sub

      ''' <summary>
      ''' Returns a connection after use. Above the limit, which highest-priority requests can
      ''' reach, it is closed. A broken one is removed and, if the pool is then empty and an
      ''' initializer exists, replaced. The result, possibly Nothing, is offered to a waiter first
      ''' and otherwise parked idle.
      ''' </summary>
      Private Sub [Exit](connection As PatWinServiceWCFClient)
        SyncLock _currentConnections
          ' Passing Nothing on to a waiter makes it create a fresh connection, so removing a
          ' broken one still frees a waiting request.
          If _currentConnections.Count > MaxConnectionsPerInstance Then
            'After the last request
            'Create a new high-priority task to close the connection
            RemoveConnectionCore(connection)
            If Not BrokenConnection(connection) Then
              BeginShutdownConnection(connection, AsynchronousCloseConnectionTimeoutMilliseconds)
            End If
            Return
          End If

          If BrokenConnection(connection) Then
            'Die VErbindung ist KOMPLETT TOT. nicht wiederverwendung durch ghost kunden!!
            RemoveConnectionCore(connection)
            'Tot aber noch ne verbindung guthalte als eine vermehre und gleich aufbauen
            connection = If(_currentConnections.Count <= 0 AndAlso Not _owner._isDisposed AndAlso _connectionInitializer IsNot Nothing,
                          CreateConnection(_connectionInitializer), Nothing
                        )
          End If

          'Mehr als eine Verbindung offen und wenn die Verbindung zu sehr Portioniert wird, dann den verbnidnungstimeouts eine Periode verpassen. Der angegebene timoeut zahlt nur wenn die daten auch kommen..
          If Not CheckForPendingRequest(connection) Then
            If connection IsNot Nothing Then
              'ToReuse
              _notInUseConnections.Add(connection + _lifetimePeriod)
              ' Wakes Purge so it recalculates its wait for the new expiration.
              _ewhPurge.Set()
            End If
          End If
        End SyncLock
      End Sub

      'Closes notInUse connections after expiration
      Private Sub Purge(purgeState As Object)
        ' Runs on its own background thread. Index 0 holds the oldest idle entry. The loop closes
        ' removed, broken and expired entries from there and stops at the first one still alive.
        ' At least one connection is kept: the last one gets its lifetime renewed instead of being
        ' closed.
        Try
          Dim connection As PatWinServiceWCFClient
          Dim expirationDate As Date
          Do Until _owner._isDisposed

            connection = Nothing
            SyncLock _currentConnections
              While _notInUseConnections.Count > 0
                With _notInUseConnections(0)
                  connection = .Instance
                  expirationDate = .ExpirationDate
                End With
                If Not _currentConnections.Contains(connection) Then
                  'Die releasene Verbindung wird nicht mehr wiederverwendet und es muss nicht auf die lebenserwartung geschaut werden.
                  _notInUseConnections.RemoveAt(0)
                  'Close connection if it is not broken
                  If Not BrokenConnection(connection) Then
                    BeginShutdownConnection(connection, AsynchronousCloseConnectionTimeoutMilliseconds)
                  End If
                  connection = Nothing
                Else
                  If BrokenConnection(connection) Then
                    RemoveConnectionCore(connection)
                    _notInUseConnections.RemoveAt(0)
                    connection = Nothing
                  ElseIf _currentConnections.Count = 1 Then
                    'Create the last connection with a new lifetime
                    _notInUseConnections(0).RenewExpirationDate(_lifetimePeriod)
                    'Skip all connections to close and wait to resuse the last connection or to CreateNewConnectio().
                    connection = Nothing
                    Exit While
                  ElseIf expirationDate < Date.UtcNow Then
                    'Portionierte Connection löschen. Die Verbindungen, die eine Session korrekt benutzen brauchen keine weiteren geöffneten Verbindungen.
                    _notInUseConnections.RemoveAt(0)
                    ' The shutdown delay doubles as the close timeout of expired connections.
                    RemoveConnection(connection, ShutdownConnectionDelayMilliseconds)
                    connection = Nothing
                  Else
                    Exit While
                  End If
                End If
              End While
              'üBER DIE LETZTE LEBE ICH TODTRAURIG
              If _currentConnections.Count = 0 Then
                If _connectionInitializer IsNot Nothing Then
                  'Nicht löschen, oont fehlt kostbare berechtigung!
                  connection = CreateConnection(_connectionInitializer)
                  If connection IsNot Nothing Then
                    _notInUseConnections.Add(connection + _lifetimePeriod)
                    connection = Nothing
                  End If
                End If
              End If
            End SyncLock

            ' connection is set here only when the loop stopped at an entry that has not expired
            ' yet.
            If connection IsNot Nothing Then
              ' Waits until the first entry expires plus 1 ms, so the strict comparison above then
              ' sees it expired. An expiry 120 ms ahead waits 121 ms, and one already passed waits
              ' 1 ms. Exit and Shutdown cut the wait short through _ewhPurge.
              _ewhPurge.WaitOne(CInt(Math.Max(0, expirationDate.Subtract(Date.UtcNow).TotalMilliseconds) + 1))
            Else
              ' Normally -1, waiting until Exit or Shutdown sets _ewhPurge. After Shutdown it is
              ' 0, and the loop ends because Dispose has already marked the owner disposed.
              _ewhPurge.WaitOne(_minWaitOneTimeoutMilliseconds)
            End If
          Loop
        Catch
        Finally
          ' Any exception ends this thread, and a new purge thread is started unless the owner is
          ' disposed or the process ends (its background threads are then stopped).
          If Not _owner._isDisposed AndAlso Not Environment.HasShutdownStarted Then
            StartPurgeThread()
          End If
        End Try
      End Sub

      Public Sub RemoveConnection(connection As PatWinServiceWCFClient, Optional closeConnectionTimeoutMilliseconds As Int32 = DefaultSynchronousWaitOneTimeoutMilliseconds)
        ' Takes the connection out of the pool and closes it on a background thread. If a slot is
        ' free, counting closing connections, it wakes one waiter to create a replacement.
        SyncLock _currentConnections
          RemoveConnectionCore(connection)
          BeginShutdownConnection(connection, closeConnectionTimeoutMilliseconds)
          If _currentConnections.Count + _currentShutdownConnectionCount < MaxConnectionsPerInstance Then
            CheckForPendingRequest(Nothing)
          End If
        End SyncLock
      End Sub

      Private Sub RemoveConnectionCore(connection As PatWinServiceWCFClient)
        'Remove the connection from the current connection list
        [RemoveHandler](connection)
        _currentConnections.Remove(connection)
      End Sub

      ''' <summary>Waits pending requests until all connections are released or a requests aborts.</summary>
      ''' <remarks>In normal use, all connections are released by calling Dispose on any created PatWinServiceWCFClientMT object.
      ''' In the case of breaking threads, there is no guarantee that nested Connections are released before parent Connections are released.</remarks>
      Public Sub Shutdown()
        'Remove all current connections from Pool and removes Lifetimes from notInUse connections.
        SyncLock _currentConnections
          ' Every connection is closed synchronously, each allowed the full close timeout, because
          ' the bounds are lowered only afterwards.
          For Each connection As PatWinServiceWCFClient In _currentConnections
            ' Handlers come off before the close, otherwise Connection_Closed would call Exit and
            ' change _currentConnections during this For Each.
            [RemoveHandler](connection)
            ShutdownConnection(connection)
          Next
          _currentConnections.Clear()
          _notInUseConnections.Clear()
          'Does NOT enter Wait method
          _maxWaitOneTimeoutMilliseconds = 0
          _minWaitOneTimeoutMilliseconds = 0
          'Does NOT enter Shutdown method
          _prhLowestPriority.Abort()
          _prhPriority.Abort()
          'Does NOT enter Shutdown method
          _ewhPurge.Set()
        End SyncLock
      End Sub

      Private Sub ShutdownConnection(connection As PatWinServiceWCFClient,
                                     Optional closeConnectionTimeoutMilliseconds As Int32 = DefaultSynchronousWaitOneTimeoutMilliseconds,
                                     Optional incrementCurrentShutdownConnectionCount As Boolean = True)
        ' Close runs on a separate highest-priority thread. The caller waits first for that thread
        ' to start, then up to the clamped timeout for Close to finish. A Close that fails or does
        ' not finish in time is followed by Abort. The outcome is counted in
        ' _closedConnectionCount or _abortedConnectionCount. The thread is a background one, so a
        ' Close still waiting (Mono's duplex channel close) does not keep the process alive.
        Using ewhShutdownRequest As New Threading.EventWaitHandle(initialState:=False, mode:=Threading.EventResetMode.AutoReset)

          Dim closeRequest As Boolean = False
          Dim closeComplete As Boolean = False
          ' hasLock is cleared under the lock before the Using disposes the handle, so the close
          ' thread never sets a disposed handle.
          Dim hasLock As Boolean = True
          Dim requestThread As New Threading.Thread(
            Sub(threadState)
              Try
                ewhShutdownRequest.Set()
                If Not BrokenConnection(connection) Then
                  connection.Close()
                End If
                closeRequest = True
              Catch
              Finally
                SyncLock ewhShutdownRequest
                  closeComplete = True
                  If hasLock Then
                    ewhShutdownRequest.Set()
                  End If
                End SyncLock
              End Try
            End Sub
          ) With {
              .Priority = Threading.ThreadPriority.Highest,
              .IsBackground = True
            }

          If incrementCurrentShutdownConnectionCount Then
            Threading.Interlocked.Increment(_currentShutdownConnectionCount)
          End If
          requestThread.Start()

          Try
            Dim millisecondsTimeout As Int32 = Math.Min(Math.Max(_minWaitOneTimeoutMilliseconds, closeConnectionTimeoutMilliseconds), _maxWaitOneTimeoutMilliseconds)
            ' The first Set comes from the close thread as it starts; the second, if any, marks
            ' completion.
            ewhShutdownRequest.WaitOne()
            ' closeRequest True means Close already returned. If Close threw, closeComplete is
            ' True and the abort branch runs.
            If closeRequest OrElse
                            (Not closeComplete AndAlso ewhShutdownRequest.WaitOne(millisecondsTimeout)) Then
              Threading.Interlocked.Increment(_closedConnectionCount)
            Else
              Try
                If Not BrokenConnection(connection) Then
                  connection.Abort()
                End If
              Catch
              Finally
                Threading.Interlocked.Increment(_abortedConnectionCount)
              End Try
            End If
          Finally
            SyncLock ewhShutdownRequest
              hasLock = False
            End SyncLock
            SyncLock _currentConnections
              ' With the default limit of 5, 4 current connections and the counter dropping from 1
              ' to 0 give 4 < 5, so one waiter is woken to create a connection.
              If _currentConnections.Count + Threading.Interlocked.Decrement(_currentShutdownConnectionCount) < MaxConnectionsPerInstance Then
                CheckForPendingRequest(Nothing)
              End If
            End SyncLock
          End Try
        End Using
      End Sub

      Private Sub StartPurgeThread()
        ' Background, so a purge thread never keeps the process alive.
        Dim threadPurge As New Threading.Thread(AddressOf Purge) With {
          .IsBackground = True,
          .Name = Me.GetType.FullName & ".Purge"
        }
        threadPurge.Start()
      End Sub

#End Region

#Region "public methods"
      Public Function TryInvoke(Of TResult)(method As Func(Of PatWinServiceWCFClient, TResult),
                                            ByRef result As TResult,
                                            priority As enumRequestPriority,
                                            Optional millisecondsTimeout As Int32 = -1) As Boolean
        ' Runs method on a pooled connection with the client id in the RelatesTo header of its
        ' outgoing messages. It throws TimeoutException when no connection is available.
        ' Exceptions from method propagate after the connection has been returned.
        Dim connection As PatWinServiceWCFClient = Nothing
        Dim aborted As Boolean = False
        Try
          Enter(connection, priority, millisecondsTimeout)
          If connection IsNot Nothing Then
            ' The scope makes the header apply to calls on this connection's channel made inside
            ' it.
            Using New OperationContextScope(connection.InnerChannel)
              OperationContext.Current.OutgoingMessageHeaders.RelatesTo = _clientId
              result = method(connection)
            End Using
            Return True
          Else
            Throw New TimeoutException
          End If
        Catch ex As Threading.ThreadAbortException
          aborted = True
          Return False
        Finally
          If connection IsNot Nothing Then
            ' An aborted call may still be in progress on the channel, so its connection is
            ' removed and closed instead of reused.
            If aborted Then
              'Connection left alive but unused, when application layer has aborted a thread
              RemoveConnection(connection)
            Else
              [Exit](connection)
            End If
          End If
        End Try
      End Function
#End Region
    End Class
  End Class
End Namespace
