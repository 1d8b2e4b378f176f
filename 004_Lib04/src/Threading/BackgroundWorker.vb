' Extends the standard BackgroundWorker so that only one DoWork body runs at a time and callers
' can block until it ends. One lock on _ewhs guards the running thread reference and a list of
' auto-reset wait handles. OnDoWork either claims the slot or parks on a handle and retries. Its
' Finally clears the slot and signals every registered handle, waking queued runs as well as
' callers of Join and Cancel. Cancel adds a timeout and can abort the running thread. Dispose
' wakes all waiters and aborts the current run.
Imports System.Threading
Imports System.Runtime.CompilerServices

Namespace Threading

#Region "Parallel"

#Region "Classes"

    Public Class BackgroundWorker
        Inherits System.ComponentModel.BackgroundWorker

#Region "Fields"

        ''' <summary>
        ''' Set to the thread running the base DoWork. Nothing means no run is active, and it is
        ''' read and written only under SyncLock _ewhs.
        ''' </summary>
        Private _backgroundWorkerThread As Thread
        ''' <summary>
        ''' Each waiter (queued OnDoWork, Join, Cancel) adds its handle here. Whoever ends the run
        ''' or disposes sets every handle and clears the list.
        ''' </summary>
        Private ReadOnly _ewhs As New List(Of EventWaitHandle)
        ''' <summary>
        ''' OnDoWork checks this under the lock, so a run woken after Dispose cancels instead of
        ''' starting.
        ''' </summary>
        Private _isDisposed As Boolean = False

#End Region

#Region "Methods"

        Protected Overrides Sub Dispose(disposing As Boolean)
            _isDisposed = True
            If disposing Then
                Dim backgroundWorkerThread As Thread
                SyncLock _ewhs
                    For index = 0 To _ewhs.Count - 1
                        _ewhs(index).Set()
                    Next
                    _ewhs.Clear()
                    ' The thread reference is copied under the lock, and Abort is called outside
                    ' it.
                    backgroundWorkerThread = _backgroundWorkerThread
                End SyncLock
                If backgroundWorkerThread IsNot Nothing AndAlso backgroundWorkerThread.IsAlive Then
                    backgroundWorkerThread.Abort()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>Cancels background worker.</summary>
        ''' <param name="millisecondsTimeout">The timeout to wait (if -1, then it waits until finished)</param>
        ''' <param name="waitingMethod">The waiting method (if Nothing, then it is ignored and function blocks until finished or expired timeout specified)</param>
        ''' <param name="threadHandler">The handler invoked with the worker thread once cancellation is requested (if Nothing, then it is ignored)</param>
        ''' <returns>True if thread completed, False if timeout expired before thread was completed.</returns>
        Public Function Cancel(Optional millisecondsTimeout As Integer = -1, Optional waitingMethod As Action = Nothing, Optional threadHandler As Action(Of Thread) = Nothing) As Boolean
            ' The outer Catch swallows any exception, so Cancel then returns the default False.
            Try
                Dim ewh As New EventWaitHandle(False, EventResetMode.AutoReset)
                Try
                    Dim backgroundWorkerThread As Thread
                    SyncLock _ewhs
                        ' With no active run there is nothing to cancel, so this counts as
                        ' completed.
                        If _backgroundWorkerThread Is Nothing Then Return True
                        backgroundWorkerThread = _backgroundWorkerThread
                        ' The handle is registered before CancelAsync, so the end-of-run signal
                        ' cannot be missed.
                        _ewhs.Add(ewh)
                        If WorkerSupportsCancellation Then
                            CancelAsync()
                        End If
                        ' The handler runs while the lock is held and gets the worker thread. Its
                        ' exceptions are swallowed, and an abort aimed at this thread is reset.
                        If threadHandler IsNot Nothing Then
                            Try
                                threadHandler.Invoke(backgroundWorkerThread)
                            Catch ex As ThreadAbortException
                                Thread.ResetAbort()
                            Catch ex As Exception
                            End Try
                        End If
                    End SyncLock
                    If millisecondsTimeout = -1 Then
                        If waitingMethod Is Nothing Then
                            ewh.WaitOne()
                        Else
                            ' Polls every 1 ms and runs waitingMethod between polls, for example
                            ' to keep a UI pumping.
                            Do Until ewh.WaitOne(1) : WaitingMethodInvoke(waitingMethod) : Loop
                        End If
                        Return True
                    Else
                        Dim waitingResult As Boolean
                        If waitingMethod Is Nothing Then
                            waitingResult = ewh.WaitOne(millisecondsTimeout)
                        Else
                            ' With a 50 ms timeout, expiry is now+50 ms. The loop polls in 1 ms
                            ' slices plus the time waitingMethod takes, and it stops once
                            ' signalled or once UtcNow passes expiry.
                            Dim dateTimeUtcExpires = DateTime.UtcNow.AddMilliseconds(millisecondsTimeout)
                            waitingResult = ewh.WaitOne(1)
                            Do Until waitingResult OrElse DateTime.UtcNow > dateTimeUtcExpires : WaitingMethodInvoke(waitingMethod) : waitingResult = ewh.WaitOne(1) : Loop
                        End If
                        If Not waitingResult Then
                            SyncLock _ewhs
                                ' If the slot is empty or held by a different thread, the targeted
                                ' run already ended, so True is returned instead of aborting a
                                ' later run.
                                If _backgroundWorkerThread Is Nothing OrElse _backgroundWorkerThread IsNot backgroundWorkerThread Then Return True
                            End SyncLock
                            If backgroundWorkerThread.IsAlive Then
                                backgroundWorkerThread.Abort()
                            End If
                        End If
                        Return waitingResult
                    End If
                Finally
                    SyncLock _ewhs
                        _ewhs.Remove(ewh)
                    End SyncLock
                    ewh.Dispose()
                End Try
            Catch
            End Try
        End Function

        ''' <summary>
        ''' Blocks until the current run ends, or returns at once if none is active. Exceptions are
        ''' swallowed.
        ''' </summary>
        Public Sub Join(Optional waitingMethod As Action = Nothing)
            Try
                Dim ewh As New EventWaitHandle(False, EventResetMode.AutoReset)
                Try
                    SyncLock _ewhs
                        If _backgroundWorkerThread Is Nothing Then Return
                        _ewhs.Add(ewh)
                    End SyncLock
                    If waitingMethod Is Nothing Then
                        ewh.WaitOne()
                    Else
                        Do Until ewh.WaitOne(1) : WaitingMethodInvoke(waitingMethod) : Loop
                    End If
                Finally
                    SyncLock _ewhs
                        _ewhs.Remove(ewh)
                    End SyncLock
                    ewh.Dispose()
                End Try
            Catch
            End Try
        End Sub

        Protected Overrides Sub OnDoWork(e As System.ComponentModel.DoWorkEventArgs)
            Dim currentThread = Thread.CurrentThread
            Dim ewh As EventWaitHandle = Nothing
            Try
                Try
                    ' When the slot is taken, this thread adds one reusable handle and waits. The
                    ' running thread's Finally clears the list, so the handle is added again each
                    ' pass until the slot is free or the worker is disposed.
                    Do
                        SyncLock _ewhs
                            If _isDisposed Then
                                e.Cancel = True
                                Return
                            End If
                            If _backgroundWorkerThread Is Nothing Then
                                _backgroundWorkerThread = currentThread
                                Exit Do
                            End If
                            If ewh Is Nothing Then ewh = New EventWaitHandle(False, EventResetMode.AutoReset)
                            _ewhs.Add(ewh)
                        End SyncLock
                        ewh.WaitOne()
                    Loop
                    MyBase.OnDoWork(e)
                Finally
                    ' Clearing the slot and waking every waiter happen in one locked step, so
                    ' queued runs race fairly to claim it next.
                    SyncLock _ewhs
                        _backgroundWorkerThread = Nothing
                        For index = 0 To _ewhs.Count - 1
                            _ewhs(index).Set()
                        Next
                        _ewhs.Clear()
                    End SyncLock
                    If ewh IsNot Nothing Then ewh.Dispose()
                End Try
            Catch ex As ThreadAbortException
                Thread.ResetAbort()
                e.Cancel = True
            End Try
        End Sub

        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Shared Sub WaitingMethodInvoke(waitingMethod As Action)
            Try
                waitingMethod.Invoke()
            Catch ex As ThreadAbortException
                Thread.ResetAbort()
            Catch ex As Exception
            End Try
        End Sub

#End Region

    End Class

#End Region

#End Region

End Namespace
