' Keeps a bounded set of reusable items made by a factory, lends one to a caller for the length of
' a delegate, and then takes it back. Enter hands out the most recently returned idle item, or
' creates a new one while capacity allows, or blocks on one of two PendingRequestHelper rendezvous
' objects. Exit either passes the returned item straight to a waiting caller, highest priority
' first, or files it as idle with an expiration time. A background Purge thread retires expired or
' failing idle items down to the minimum and refills up to it. Removed items are closed on their
' own threads with a timeout and aborted if closing does not finish. All bookkeeping is guarded by
' locking _currentItems, and items still shutting down count against the pool size through
' _currentShutdowns.
Imports System.Threading

Namespace Collections.Generic
    ''' <summary>
    ''' An idle item appears both in _currentItems and in _notInUseItems, while a lent item appears
    ''' only in _currentItems.
    ''' </summary>
    Public Class Pool(Of TItem)
        Inherits PoolBase

        ''' <summary>
        ''' Convenience overload that passes True for guaranteeMinPoolSize, so the minimum number of
        ''' items is kept alive.
        ''' </summary>
        Public Sub New(ByVal itemFactory As Func(Of TItem),
                       Optional ByVal poolSize As Integer = DefaultPoolSize,
                       Optional ByVal minPoolSize As Integer = 0,
                       Optional ByVal checkItem As Func(Of TItem, Boolean) = Nothing,
                       Optional ByVal closeItem As Func(Of TItem, Boolean) = Nothing,
                       Optional ByVal abortItem As Action(Of TItem) = Nothing)
            Me.New(itemFactory, poolSize, minPoolSize, True, checkItem, closeItem, abortItem)
        End Sub

        Public Sub New(ByVal itemFactory As Func(Of TItem),
                       ByVal poolSize As Integer, ByVal minPoolSize As Integer, ByVal guaranteeMinPoolSize As Boolean,
                       Optional ByVal checkItem As Func(Of TItem, Boolean) = Nothing,
                       Optional ByVal closeItem As Func(Of TItem, Boolean) = Nothing,
                       Optional ByVal abortItem As Action(Of TItem) = Nothing)
            _itemFactory = itemFactory
            ' The maximum is raised to at least the minimum and to at least 1: poolSize 3 with
            ' minPoolSize 5 gives 5, and poolSize 0 with minPoolSize 0 gives 1.
            _poolSize = Math.Max(1, Math.Max(poolSize, minPoolSize))
            _minPoolSize = Math.Max(0, minPoolSize)
            _checkItem = checkItem
            _closeItem = closeItem
            _abortItem = abortItem
            _guaranteeMinPoolSize = guaranteeMinPoolSize

            ' With the guarantee, all minimum items are built eagerly; without it, at most one is
            ' built here, and Purge later recreates one only when the pool is empty.
            If guaranteeMinPoolSize Then
                For i As Integer = 0 To _minPoolSize - 1
                    Dim item = CreateItem()

                    If item IsNot Nothing Then _notInUseItems.Add(New LifeTime(item, _lifetimePeriod))
                Next
            ElseIf minPoolSize > 0 Then
                Dim item = CreateItem()

                If item IsNot Nothing Then
                    _notInUseItems.Add(New LifeTime(item, _lifetimePeriod))
                End If
            End If

            ' The purge thread runs for the life of the pool and restarts itself after an error
            ' until the pool is disposed.
            StartPurgeThread()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If Not _isDisposed Then
                ' Zeroing the sizes keeps Purge and Exit from retaining or refilling items once
                ' disposal begins.
                _isDisposed = True
                _minPoolSize = 0
                _poolSize = 0

                If disposing Then
                    SyncLock _currentItems
                        ' With both clamp bounds at 0, later waits in Enter and ShutdownItem
                        ' return at once instead of blocking.
                        _maxWaitOneTimeoutMilliseconds = 0
                        _minWaitOneTimeoutMilliseconds = 0

                        ' Wakes every blocked Enter; a woken waiter finds no handed-over item and
                        ' calls CreateItem, which returns Nothing now that _isDisposed is set, so
                        ' its caller sees a timeout.
                        _prhLowestPriority.Abort()
                        _prhPriority.Abort()

                        For Each item In _currentItems
                            ' Each close runs synchronously here, with its timeout clamped to 0 by
                            ' the bounds zeroed above.
                            ShutdownItem(item, DefaultShutdownItemDelayMilliseconds)
                        Next

                        _currentItems.Clear()
                        _notInUseItems.Clear()
                        ' Wakes the purge loop so it sees _isDisposed and ends without restarting.
                        _ewhPurge.Set()
                    End SyncLock
                End If
            End If
        End Sub

        ''' <summary>
        ''' Last resort in ShutdownItem when closing did not succeed within its timeout; does
        ''' nothing without an abort delegate.
        ''' </summary>
        Protected Overridable Sub AbortItem(ByVal item As TItem)
            If _abortItem IsNot Nothing Then _abortItem.Invoke(item)
        End Sub

        ''' <summary>
        ''' Counts the shutdown before the thread starts so capacity checks see it at once;
        ''' ShutdownItem is told not to count it again and decrements it when done.
        ''' </summary>
        Private Sub BeginShutdownItem(ByVal item As TItem, ByVal closeItemTimeoutMilliseconds As Integer)
            Interlocked.Increment(_currentShutdowns)

            With New Thread(Sub(state As Object) ShutdownItem(item, closeItemTimeoutMilliseconds, False)) With {.Priority = ThreadPriority.Highest}
                .Start()
            End With
        End Sub

        ''' <summary>
        ''' Offers the item to a blocked highest-priority caller first, then to any other, and
        ''' returns True when a waiter took it. Passing Nothing lets the woken waiter create its own
        ''' item.
        ''' </summary>
        Private Function CheckForPendingRequest(ByVal item As TItem) As Boolean
            Return _prhPriority.Pulse(item) OrElse _prhLowestPriority.Pulse(item)
        End Function

        ''' <summary>
        ''' Without a check delegate every item counts as healthy.
        ''' </summary>
        Protected Overridable Function CheckItem(ByVal item As TItem) As Boolean
            Return _checkItem Is Nothing OrElse _checkItem.Invoke(item)
        End Function

        ''' <summary>
        ''' Without a close delegate every close counts as successful.
        ''' </summary>
        Protected Overridable Function CloseItem(ByVal item As TItem) As Boolean
            Return _closeItem Is Nothing OrElse _closeItem.Invoke(item)
        End Function

        ''' <summary>
        ''' Returns Nothing after disposal; otherwise registers the new item as live and records the
        ''' peak live count reported as MaxConcurrentItems.
        ''' </summary>
        Private Function CreateItem() As TItem
            If _isDisposed Then Return Nothing

            Dim result = CreateItemCore()

            _currentItems.Add(result)
            _maxConcurrentItems = Math.Max(_maxConcurrentItems, _currentItems.Count)

            Return result
        End Function

        Protected Overridable Function CreateItemCore() As TItem
            Return _itemFactory.Invoke()
        End Function

        Protected Overrides Function CreatePoolState() As PoolBase.PoolState
            Return New PoolStateImpl(Me)
        End Function

        Protected Overridable Sub Enter(ByRef item As TItem, ByVal priority As PoolBase.enumPriority, ByVal millisecondsTimeout As Integer)
            If _isDisposed Then Return

            ' Clamps the timeout between the two bounds. With the defaults -1 and Integer.MaxValue
            ' the value passes unchanged, so -1 waits without limit; after disposal both bounds
            ' are 0.
            millisecondsTimeout = Math.Min(Math.Max(_minWaitOneTimeoutMilliseconds, millisecondsTimeout), _maxWaitOneTimeoutMilliseconds)

            Dim requestHelper = If(priority = PoolBase.enumPriority.highest, _prhPriority, _prhLowestPriority)
            Dim myItem As TItem = Nothing

            SyncLock _currentItems
                Try
                    ' Idle items are taken from the end of the list, so the most recently returned
                    ' one is reused first and the oldest stay at the front for Purge to expire.
                    While myItem Is Nothing AndAlso _notInUseItems.Count > 0
                        myItem = _notInUseItems(_notInUseItems.Count - 1).Instance

                        _notInUseItems.RemoveAt(_notInUseItems.Count - 1)

                        ' An idle entry whose item is no longer live is not lent; it is shut down
                        ' here if it still passes the check.
                        If _currentItems.Contains(myItem) Then
                            If InitItem(myItem) Then
                                item = myItem

                                Exit Try
                            Else
                                ' An item that fails InitItem is dropped from the live set, and
                                ' the loop tries the next idle one.
                                RemoveItemCore(myItem)
                            End If
                        ElseIf CheckItem(myItem) Then
                            BeginShutdownItem(myItem, AsynchronousCloseItemTimeoutMilliseconds)
                        End If

                        myItem = Nothing
                    End While

                    If item Is Nothing Then
                        ' A highest-priority caller may create an item beyond the pool size;
                        ' others may create only while live items plus shutdowns stay below it.
                        ' Example: pool size 5, with 3 live and 2 shutting down, sums to 5, so a
                        ' normal caller waits.
                        If priority = PoolBase.enumPriority.highest OrElse _currentItems.Count + _currentShutdowns < _poolSize Then item = CreateItem()
                    End If
                Finally
                End Try
            End SyncLock

            ' The wait happens outside the lock so that Exit and RemoveItem can take the lock to
            ' hand an item over; on timeout item stays Nothing.
            If item Is Nothing Then requestHelper.Wait(item, millisecondsTimeout)
        End Sub

        Protected Overridable Sub [Exit](ByVal item As TItem)
            SyncLock _currentItems
                ' More live items than the pool size arise from highest-priority creation or a
                ' zeroed size; the surplus is retired rather than kept.
                If _currentItems.Count > _poolSize Then
                    RemoveItemCore(item)

                    If CheckItem(item) Then BeginShutdownItem(item, AsynchronousCloseItemTimeoutMilliseconds)

                    Return
                ElseIf Not CheckItem(item) Then
                    RemoveItemCore(item)

                    If _guaranteeMinPoolSize AndAlso _currentItems.Count >= _minPoolSize OrElse (Not _guaranteeMinPoolSize AndAlso _currentItems.Count > 0) Then
                        item = Nothing
                    Else
                        item = CreateItem()
                    End If
                End If

                ' A waiter gets the item (or, for Nothing, the right to create one) before it can
                ' be filed as idle; an idle item gets a fresh expiration and wakes Purge to
                ' reschedule.
                If Not CheckForPendingRequest(item) AndAlso item IsNot Nothing Then
                    _notInUseItems.Add(New LifeTime(item, _lifetimePeriod))

                    _ewhPurge.Set()
                End If
            End SyncLock
        End Sub

        ''' <summary>
        ''' Hook run before an idle item is lent again; by default it is the same health check.
        ''' </summary>
        Protected Overridable Function InitItem(ByVal item As TItem) As Boolean
            Return CheckItem(item)
        End Function

        Public Sub Invoke(ByVal method As Action(Of TItem), Optional ByVal priority As PoolBase.enumPriority = PoolBase.enumPriority.normal, Optional ByVal millisecondsTimeout As Integer = -1)
            Dim item As TItem = Nothing
            Dim doAbort As Boolean = False

            Try
                Enter(item, priority, millisecondsTimeout)

                If item IsNot Nothing Then
                    method(item)
                Else
                    ' Enter returned without an item, meaning its wait timed out or the pool is
                    ' disposed.
                    Throw New TimeoutException()
                End If
            Catch e As System.Threading.ThreadAbortException
                ' Marks the call as aborted, so the finally block removes and shuts down the item
                ' instead of returning it through Exit.
                doAbort = True

            Finally
                If item IsNot Nothing Then
                    If doAbort Then
                        RemoveItem(item, DefaultSynchronousWaitOneTimeoutMilliseconds)
                    Else
                        [Exit](item)
                    End If
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Same flow as the Action overload, but returns the delegate's result.
        ''' </summary>
        Public Function Invoke(Of TResult)(ByVal method As Func(Of TItem, TResult), Optional ByVal priority As PoolBase.enumPriority = PoolBase.enumPriority.normal, Optional ByVal millisecondsTimeout As Integer = -1) As TResult
            Dim item As TItem = Nothing
            Dim doAbort As Boolean = False

            'Handle reference types:
            Invoke = Nothing

            Try
                Enter(item, priority, millisecondsTimeout)

                If item IsNot Nothing Then
                    Invoke = method(item)
                Else
                    Throw New TimeoutException()
                End If
            Catch e As System.Threading.ThreadAbortException
                doAbort = True

            Finally
                If item IsNot Nothing Then
                    If doAbort Then
                        RemoveItem(item, DefaultSynchronousWaitOneTimeoutMilliseconds)
                    Else
                        [Exit](item)
                    End If
                End If
            End Try
        End Function

        Private Sub Purge(ByVal state As Object)
            Try
                Do While Not _isDisposed
                    Dim itemToShutdown As TItem = Nothing
                    Dim expirationDate As DateTime

                    SyncLock _currentItems

                        ' Scans idle entries from the front, where the oldest returns sit, and
                        ' stops at the first one that must be kept.
                        While _notInUseItems.Count > 0
                            With _notInUseItems(0)
                                itemToShutdown = .Instance
                                expirationDate = .ExpirationDate

                                ' Entries whose item has left the live set are dropped and, if
                                ' still healthy, shut down.
                                If Not _currentItems.Contains(itemToShutdown) Then
                                    _notInUseItems.RemoveAt(0)

                                    If CheckItem(itemToShutdown) Then BeginShutdownItem(itemToShutdown, AsynchronousCloseItemTimeoutMilliseconds)

                                    itemToShutdown = Nothing
                                ElseIf Not CheckItem(itemToShutdown) Then
                                    RemoveItemCore(itemToShutdown)
                                    _notInUseItems.RemoveAt(0)

                                    itemToShutdown = Nothing
                                ElseIf _currentItems.Count > _minPoolSize Then
                                    If expirationDate < DateTime.UtcNow Then
                                        _notInUseItems.RemoveAt(0)

                                        RemoveItem(itemToShutdown, ShutdownItemDelayMilliseconds)

                                        itemToShutdown = Nothing
                                    Else
                                        ' The head is not yet due; itemToShutdown keeps it set so
                                        ' the wait below sleeps until the head's expiration.
                                        Exit While
                                    End If
                                Else
                                    ' At or below the minimum nothing expires, so the loop sleeps
                                    ' until Exit or Dispose signals.
                                    itemToShutdown = Nothing

                                    Exit While
                                End If
                            End With
                        End While

                        ' Refills to the minimum with idle items; without the guarantee, only an
                        ' empty pool is given one item.
                        If _guaranteeMinPoolSize Then
                            While _currentItems.Count < _minPoolSize
                                itemToShutdown = CreateItem()

                                If itemToShutdown Is Nothing Then
                                    Exit While
                                Else
                                    _notInUseItems.Add(New LifeTime(itemToShutdown, _lifetimePeriod))

                                    itemToShutdown = Nothing
                                End If
                            End While
                        ElseIf _currentItems.Count = 0 AndAlso _minPoolSize > 0 Then
                            itemToShutdown = CreateItem()

                            If itemToShutdown IsNot Nothing Then
                                _notInUseItems.Add(New LifeTime(itemToShutdown, _lifetimePeriod))

                                itemToShutdown = Nothing
                            End If
                        End If
                    End SyncLock

                    If itemToShutdown IsNot Nothing Then
                        ' Sleeps until just past the head's expiration: 250.4 ms ahead gives
                        ' CInt(251.4) = 251 ms. An Exit signal wakes it earlier.
                        _ewhPurge.WaitOne(CInt(Math.Max(0, expirationDate.Subtract(DateTime.UtcNow).TotalMilliseconds) + 1))
                    Else
                        ' With the default -1 this waits until signalled.
                        _ewhPurge.WaitOne(_minWaitOneTimeoutMilliseconds)
                    End If
                Loop
            Catch
            Finally
                ' An exception ends this thread, so a fresh one is started unless the pool is
                ' disposed.
                If Not _isDisposed Then StartPurgeThread()
            End Try
        End Sub

        ''' <summary>
        ''' Takes the item out of the pool and closes it on another thread; if that leaves room, a
        ''' waiter is woken with Nothing so it creates its own item.
        ''' </summary>
        Public Overridable Sub RemoveItem(ByVal item As TItem, Optional ByVal closeItemTimeoutMilliseconds As Integer = DefaultSynchronousWaitOneTimeoutMilliseconds)
            SyncLock _currentItems
                RemoveItemCore(item)

                BeginShutdownItem(item, closeItemTimeoutMilliseconds)

                If _currentItems.Count + _currentShutdowns < _poolSize Then CheckForPendingRequest(Nothing)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Hook for removal from the live set; callers handle the idle list themselves.
        ''' </summary>
        Protected Overridable Sub RemoveItemCore(ByVal item As TItem)
            _currentItems.Remove(item)
        End Sub

        Private Sub ShutdownItem(ByVal item As TItem, Optional ByVal closeItemTimeoutMilliseconds As Integer = DefaultSynchronousWaitOneTimeoutMilliseconds, Optional ByVal incrementCurrentShutdowns As Boolean = True)
            ' The auto-reset event is used twice: first to learn that the worker started, then to
            ' learn that it finished.
            Using asyncResetEventResult = New System.Threading.EventWaitHandle(False, Global.System.Threading.EventResetMode.AutoReset)
                Dim waiting As Boolean = True
                Dim closed As Boolean = False
                Dim finished As Boolean = False

                Dim worker As New Thread(Sub(state As Object)
                                             Try
                                                 asyncResetEventResult.Set()

                                                 ' An item that already fails the check counts as
                                                 ' closed without calling CloseItem; an exception
                                                 ' leaves closed False.
                                                 closed = Not CheckItem(item) OrElse CloseItem(item)
                                             Catch
                                             Finally
                                                 ' finished and waiting are shared with the caller
                                                 ' under this lock, so the worker never sets the
                                                 ' event after the caller has stopped waiting and the
                                                 ' Using block has disposed it.
                                                 SyncLock asyncResetEventResult
                                                     finished = True

                                                     If waiting Then asyncResetEventResult.Set()
                                                 End SyncLock
                                             End Try
                                         End Sub) With {.Priority = ThreadPriority.Highest}

                ' BeginShutdownItem passes False because it has already counted the shutdown.
                If incrementCurrentShutdowns Then Interlocked.Increment(_currentShutdowns)

                worker.Start()

                Try
                    ' Example: with the default bounds a 5000 ms request stays 5000 ms; after
                    ' disposal it becomes 0.
                    Dim timeoutMilliseconds = Math.Min(Math.Max(_minWaitOneTimeoutMilliseconds, closeItemTimeoutMilliseconds), _maxWaitOneTimeoutMilliseconds)

                    ' Waits for the start signal so the timeout below covers only the close
                    ' itself, not thread startup.
                    asyncResetEventResult.WaitOne()

                    ' The close is counted as successful if the worker already reported closed, or
                    ' if it signals completion within the timeout; a worker that already finished
                    ' with closed False leads to the abort branch.
                    If closed OrElse If(finished, False, asyncResetEventResult.WaitOne(timeoutMilliseconds)) Then
                        Interlocked.Increment(_closedItems)
                    Else
                        Try
                            ' Abort is attempted only on items still passing the check; the
                            ' aborted count rises even if the abort throws.
                            If CheckItem(item) Then AbortItem(item)
                        Catch
                        Finally
                            Interlocked.Increment(_abortedItems)
                        End Try
                    End If
                Finally
                    SyncLock asyncResetEventResult
                        ' Tells the worker not to signal any more, since the handle is about to be
                        ' disposed.
                        waiting = False
                    End SyncLock

                    SyncLock _currentItems
                        ' The shutdown no longer occupies capacity; if the pool is now below its
                        ' size, a waiter is woken to create an item.
                        If _currentItems.Count + Interlocked.Decrement(_currentShutdowns) < _poolSize Then CheckForPendingRequest(Nothing)
                    End SyncLock
                End Try
            End Using
        End Sub

        ''' <summary>
        ''' A background thread does not keep the process alive; its name carries the runtime type.
        ''' </summary>
        Private Sub StartPurgeThread()
            With New Thread(AddressOf Purge) With {.IsBackground = True, .Name = Me.GetType().FullName & ".Purge"}
                .Start()
            End With
        End Sub

        ''' <summary>
        ''' Works like Invoke, but returns Nothing on success and returns the exception instead of
        ''' throwing it, including a TimeoutException when no item was obtained.
        ''' </summary>
        Public Function TryInvoke(ByVal method As Action(Of TItem), Optional ByVal priority As PoolBase.enumPriority = PoolBase.enumPriority.normal, Optional ByVal millisecondsTimeout As Integer = -1) As Exception
            Dim item As TItem = Nothing
            Dim doAbort As Boolean = False

            Try
                Enter(item, priority, millisecondsTimeout)

                If item IsNot Nothing Then
                    method(item)

                    Return Nothing
                Else
                    Return New TimeoutException()
                End If
            Catch e As Global.System.Threading.ThreadAbortException
                doAbort = True

                Return e
            Catch e As Exception
                Return e
            Finally
                If item IsNot Nothing Then
                    If doAbort Then
                        RemoveItem(item, DefaultSynchronousWaitOneTimeoutMilliseconds)
                    Else
                        [Exit](item)
                    End If
                End If
            End Try
        End Function

        ''' <summary>
        ''' Relies on Result(Of TResult) converting from both TResult and Exception; the locals are
        ''' typed As Exception so the timeout and abort cases convert through the Exception form.
        ''' </summary>
        Public Function TryInvoke(Of TResult)(ByVal method As Func(Of TItem, TResult), Optional ByVal priority As PoolBase.enumPriority = PoolBase.enumPriority.normal, Optional ByVal millisecondsTimeout As Integer = -1) As ObroFen.Common.Generic.Result(Of TResult)
            Dim item As TItem = Nothing
            Dim doAbort As Boolean = False

            Try
                Enter(item, priority, millisecondsTimeout)

                If item IsNot Nothing Then
                    Return method(item)
                Else
                    Dim result As Exception = New TimeoutException()

                    Return result
                End If
            Catch e As Global.System.Threading.ThreadAbortException
                doAbort = True

                Dim result As Exception = e

                Return result
            Catch e As Exception
                Return e
            Finally
                If item IsNot Nothing Then
                    If doAbort Then
                        RemoveItem(item, DefaultSynchronousWaitOneTimeoutMilliseconds)
                    Else
                        [Exit](item)
                    End If
                End If
            End Try
        End Function

#Region "Properties"
        ''' <summary>
        ''' Health check used before lending, on return, in Purge, and before closing or aborting.
        ''' </summary>
        Protected _checkItem As Func(Of TItem, Boolean)

        Protected _abortItem As Action(Of TItem)

        Protected _closeItem As Func(Of TItem, Boolean)

        ''' <summary>
        ''' Every live item, lent or idle; it is also the lock object for all pool bookkeeping.
        ''' </summary>
        Protected ReadOnly _currentItems As HashSet(Of TItem) = New HashSet(Of TItem)

        ''' <summary>
        ''' Idle items with expiration times, appended on return and taken from the end by Enter.
        ''' </summary>
        Protected ReadOnly _notInUseItems As List(Of LifeTime) = New List(Of LifeTime)

        Protected ReadOnly _itemFactory As Func(Of TItem)

        Protected ReadOnly _guaranteeMinPoolSize As Boolean

        ''' <summary>
        ''' Cap on live items plus shutdowns for normal-priority creation; it is 0 after disposal.
        ''' </summary>
        Protected _poolSize As Integer

        Protected _minPoolSize As Integer

        ''' <summary>
        ''' Upper clamp for every wait timeout; 0 after disposal.
        ''' </summary>
        Protected _maxWaitOneTimeoutMilliseconds As Integer = Integer.MaxValue

        ''' <summary>
        ''' -1 is an infinite wait for WaitOne; it serves as the lower clamp and as the purge loop's
        ''' idle wait.
        ''' </summary>
        Protected _minWaitOneTimeoutMilliseconds As Integer = -1

        Protected _shutdownItemDelayMilliseconds As Integer = DefaultShutdownItemDelayMilliseconds

        ''' <summary>
        ''' Sets both the lifetime given to newly filed idle items and the close timeout Purge uses
        ''' for expired ones; entries already filed keep their old expiration.
        ''' </summary>
        Public Property ShutdownItemDelayMilliseconds As Integer
            Get
                Return _shutdownItemDelayMilliseconds
            End Get
            Set(ByVal value As Integer)
                _shutdownItemDelayMilliseconds = value

                _lifetimePeriod = TimeSpan.FromMilliseconds(value)
            End Set
        End Property

#End Region

#Region "NestedTypes"

        ''' <summary>
        ''' Pairs an idle item with the UTC time after which Purge may retire it.
        ''' </summary>
        Protected NotInheritable Class LifeTime
            Public ReadOnly Instance As TItem

            Public Sub New(ByVal instance As TItem, ByVal period As TimeSpan)
                Me.Instance = instance

                Me.RenewExpirationDate(period)
            End Sub

            Public ReadOnly Property ExpirationDate As DateTime
                Get
                    Return Me._expirationDate
                End Get
            End Property

            Public Sub RenewExpirationDate(ByVal period As TimeSpan)
                Me._expirationDate = DateTime.UtcNow.Add(period)
            End Sub

            Private _expirationDate As DateTime
        End Class

        ''' <summary>
        ''' Hands an item from one returning thread to one waiting thread. Wait blocks on _strobe;
        ''' Pulse sets _item and _strobe, then blocks on _ack until a waiter confirms or the last
        ''' waiter leaves. Both events exist only while they are in use.
        ''' </summary>
        Protected Class PendingRequestHelper
            Public Sub New(ByVal pool As Pool(Of TItem))
                Me._pool = pool
            End Sub

            ''' <summary>
            ''' Keeps setting the auto-reset strobe, one waiter per set, until no waiters remain;
            ''' woken waiters find _item empty and fall back to CreateItem.
            ''' </summary>
            Public Sub Abort()
                While _strobe IsNot Nothing AndAlso _waitCounter > 0
                    SyncLock Me
                        _strobe?.Set()
                    End SyncLock

                    Global.System.Threading.Thread.Sleep(1)
                End While
            End Sub

            Public Function Pulse(ByVal item As TItem) As Boolean
                Dim guardPulseCounter = False
                Dim guardPulse = False

                Try
                    SyncLock Me
                        ' No waiter exists, so the caller keeps the item.
                        If _strobe Is Nothing Then Return False

                        ' With an empty Try and the work in Finally, a thread abort cannot land
                        ' between the increment and setting the guard flag.
                        Try
                        Finally
                            guardPulseCounter = True

                            _pulseCounter += 1

                            If _ack Is Nothing Then _ack = New Global.System.Threading.EventWaitHandle(initialState:=False, mode:=Global.System.Threading.EventResetMode.ManualReset)
                        End Try
                    End SyncLock

                    Try
                        ' Holding the _ack monitor lets only one pulse at a time use _item,
                        ' _pulseResult and _ack.
                        Global.System.Threading.Monitor.Enter(_ack, guardPulse)

                        _pulseResult = False

                        _ack.Reset()

                        SyncLock Me
                            ' Rechecked because the last waiter may have left since the counter
                            ' was taken.
                            If _strobe Is Nothing Then Return False

                            _item = item

                            _strobe.Set()
                        End SyncLock

                        ' Released by the waiter that took the item, or by the last waiter leaving
                        ' on timeout, in which case _pulseResult stays False.
                        _ack.WaitOne()

                        Return _pulseResult
                    Finally
                        If guardPulse Then
                            _item = Nothing

                            Global.System.Threading.Monitor.Exit(_ack)
                        End If
                    End Try
                Finally
                    If guardPulseCounter Then
                        SyncLock Me
                            _pulseCounter -= 1

                            ' The last pulser disposes the acknowledgement event; the next Pulse
                            ' recreates it.
                            If _pulseCounter = 0 Then
                                _ack.Dispose()
                                _ack = Nothing
                            End If
                        End SyncLock
                    End If
                End Try
            End Function

            ''' <summary>
            ''' On a signal, the waiter takes the handed-over item or, when none was passed, creates
            ''' one; item stays Nothing on timeout or when CreateItem returns Nothing.
            ''' </summary>
            Public Sub Wait(ByRef item As TItem, ByVal millisecondsTimeout As Integer)
                Dim guardWaitCounter = False

                Try
                    SyncLock Me
                        Try
                        Finally
                            guardWaitCounter = True

                            _waitCounter += 1

                            If _strobe Is Nothing Then _strobe = New Global.System.Threading.EventWaitHandle(initialState:=False, mode:=Global.System.Threading.EventResetMode.AutoReset)
                        End Try
                    End SyncLock

                    If _strobe.WaitOne(millisecondsTimeout) Then
                        Try
                        Finally
                            item = If(_item, _pool.CreateItem())

                            _pulseResult = True

                            SyncLock Me
                                _ack?.Set()
                            End SyncLock
                        End Try
                    End If
                Finally
                    If guardWaitCounter Then
                        SyncLock Me
                            _waitCounter -= 1

                            ' The last waiter releases any pulser still blocked on _ack, which
                            ' then reports False, and drops the strobe so later Pulse calls return
                            ' False at once.
                            If _waitCounter = 0 Then
                                _ack?.Set()
                                _strobe.Dispose()
                                _strobe = Nothing
                            End If
                        End SyncLock
                    End If
                End Try
            End Sub

            Private _ack As Global.System.Threading.EventWaitHandle

            Private _item As TItem

            Private ReadOnly _pool As Pool(Of TItem)

            Private _pulseCounter As Integer = 0

            Private _pulseResult As Boolean

            Private _strobe As Global.System.Threading.EventWaitHandle

            Private _waitCounter As Integer = 0
        End Class

        ''' <summary>
        ''' Read-only view of the pool's counters; the two collection counts are read under the pool
        ''' lock, the other values without it.
        ''' </summary>
        Protected Class PoolStateImpl
            Inherits PoolBase.PoolState

            Protected _owner As Pool(Of TItem)

            Public Sub New(ByVal owner As Pool(Of TItem))
                _owner = owner
            End Sub

            Public Overrides ReadOnly Property AbortedItems As Long
                Get
                    Return _owner._abortedItems
                End Get
            End Property

            Public Overrides ReadOnly Property ClosedItems As Long
                Get
                    Return _owner._closedItems
                End Get
            End Property

            Public Overrides ReadOnly Property CurrentItems As Integer
                Get
                    Dim result As Integer

                    SyncLock _owner._currentItems
                        result = _owner._currentItems.Count
                    End SyncLock

                    Return result
                End Get
            End Property

            Public Overrides ReadOnly Property CurrentShutdowns As Integer
                Get
                    Return _owner._currentShutdowns
                End Get
            End Property

            Public Overrides ReadOnly Property InactiveItems As Integer
                Get
                    Dim result As Integer

                    SyncLock _owner._currentItems
                        result = _owner._notInUseItems.Count
                    End SyncLock

                    Return result
                End Get
            End Property

            Public Overrides ReadOnly Property MaxConcurrentItems As Integer
                Get
                    Return _owner._maxConcurrentItems
                End Get
            End Property

            Public Overrides ReadOnly Property PoolSize As Integer
                Get
                    Return _owner._poolSize
                End Get
            End Property
        End Class

#End Region

#Region "Fields"
        Protected _abortedItems As Long = 0

        Protected _closedItems As Long = 0

        ''' <summary>
        ''' Shutdowns in progress, added to the live count when deciding whether capacity remains.
        ''' </summary>
        Protected _currentShutdowns As Integer = 0

        Protected _maxConcurrentItems As Integer = 0

        ''' <summary>
        ''' Lifetime given to items when they are filed as idle; changed through
        ''' ShutdownItemDelayMilliseconds.
        ''' </summary>
        Protected _lifetimePeriod As TimeSpan = TimeSpan.FromMilliseconds(DefaultShutdownItemDelayMilliseconds)

        ''' <summary>
        ''' Auto-reset signal that wakes Purge when an item is filed as idle or the pool is
        ''' disposed.
        ''' </summary>
        Protected _ewhPurge As New Global.System.Threading.EventWaitHandle(initialState:=False, mode:=Global.System.Threading.EventResetMode.AutoReset)

        Protected ReadOnly _prhLowestPriority As PendingRequestHelper = New PendingRequestHelper(Me)

        ''' <summary>
        ''' Serves highest-priority waiters, which are pulsed before those of _prhLowestPriority.
        ''' </summary>
        Protected ReadOnly _prhPriority As PendingRequestHelper = New PendingRequestHelper(Me)
#End Region

#Region "Constants"

        ''' <summary>
        ''' Default close timeout for shutdowns started from Enter, Exit and Purge.
        ''' </summary>
        Public Const DefaultAsynchronousWaitOneTimeoutMilliseconds As Integer = 5000

        Public Const DefaultPoolSize As Integer = 5

        Public Const DefaultShutdownItemDelayMilliseconds As Integer = 1000

        ''' <summary>
        ''' Close timeout used by RemoveItem by default and after aborted calls.
        ''' </summary>
        Public Const DefaultSynchronousWaitOneTimeoutMilliseconds As Integer = 1000

        ''' <summary>
        ''' Per-instance setting read by Enter, Exit and Purge when they start an asynchronous
        ''' shutdown.
        ''' </summary>
        Public AsynchronousCloseItemTimeoutMilliseconds As Integer = DefaultAsynchronousWaitOneTimeoutMilliseconds

#End Region

    End Class
End Namespace
