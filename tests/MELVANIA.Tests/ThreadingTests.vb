Imports System.Threading
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Threading.CancellationTokenExtensions
Imports MELVANIA.Threading.DispatcherExtensions
Imports Xunit

Public Class ThreadingTests

    <Fact>
    Public Async Function RunAsyncReturnsResultOfNamedThread() As Task
        Dim result = Await MELVANIA.Threading.Thread.RunAsync(Function(x As Integer) $"{x * 2} on {System.Threading.Thread.CurrentThread.Name}", 21, CancellationToken.None)
        Assert.Equal("42 on Thread.RunAsyncCore", result)
        Dim ex = Await Assert.ThrowsAsync(Of InvalidOperationException)(Function() MELVANIA.Threading.Thread.RunAsync(Sub() Throw New InvalidOperationException("worker"), CancellationToken.None))
        Assert.Equal("worker", ex.Message)
    End Function

    <Fact>
    Public Async Function CancelledRunIsAbortedAndEndsQuietlyByDefault() As Task
        Using cts As New System.Threading.CancellationTokenSource(200)
            Dim result = Await MELVANIA.Threading.Thread.RunAsync(Function()
                                                                      System.Threading.Thread.Sleep(Timeout.Infinite)
                                                                      Return "never"
                                                                  End Function, cts.Token)
            Assert.Null(result)
        End Using
    End Function

    <Fact>
    Public Sub StartRunsActionOnNamedThread()
        Dim done As New ManualResetEventSlim()
        Dim seen As String = Nothing
        MELVANIA.Threading.Thread.Start(Sub(a As String, b As Integer)
                                            seen = $"{a}{b} {System.Threading.Thread.CurrentThread.Name}"
                                            done.Set()
                                        End Sub, "x", 1, "worker-1")
        Assert.True(done.Wait(5000))
        Assert.Equal("x1 worker-1", seen)
        Assert.True(MELVANIA.Threading.Thread.TryAbort(Nothing))
    End Sub

    <Fact>
    Public Sub AwaitQueueUserWorkItemBlocksForTheResult()
        Dim result = MELVANIA.Threading.ThreadPool.AwaitQueueUserWorkItem(Async Function(x As Integer)
                                                                              Await Task.Delay(20)
                                                                              Return x + 1
                                                                          End Function, 41)
        Assert.Equal(42, result)
        Using signal = MELVANIA.Threading.ThreadPool.QueueUserWorkItem(Function(x As Integer, ct As CancellationToken) Task.CompletedTask, 1, CancellationToken.None)
            Assert.True(signal.Wait(5000))
        End Using
    End Sub

    <Fact>
    Public Sub AwaitQueueUserWorkItemRethrowsTheWorkFailure()
        Dim ex = Assert.Throws(Of InvalidOperationException)(Function() MELVANIA.Threading.ThreadPool.AwaitQueueUserWorkItem(Async Function(x As Integer) As Task(Of Integer)
                                                                                                                                  Await Task.Delay(20)
                                                                                                                                  Throw New InvalidOperationException("work")
                                                                                                                              End Function, 41))
        Assert.Equal("work", ex.Message)
    End Sub

    <Fact>
    Public Async Function SafeDelayAndSafeWaitStopOnTokenOrTask() As Task
        Assert.True(Await MELVANIA.Threading.Tasks.Task.SafeDelay(30, 10, CancellationToken.None))
        Using cts As New System.Threading.CancellationTokenSource()
            cts.Cancel()
            Assert.False(Await MELVANIA.Threading.Tasks.Task.SafeDelay(1000, 10, cts.Token))
            Assert.False(Await MELVANIA.Threading.Tasks.Task.SafeWaitAsync(New TaskCompletionSource(Of Boolean)().Task, 10, cts.Token))
        End Using
        Assert.True(Await MELVANIA.Threading.Tasks.Task.SafeDelay(10000, Task.CompletedTask, 10, CancellationToken.None) = False)
        Assert.True(Await MELVANIA.Threading.Tasks.Task.SafeWaitAsync(Task.FromException(New Exception()), 10, CancellationToken.None))
        Await Assert.ThrowsAsync(Of ArgumentOutOfRangeException)(Function() MELVANIA.Threading.Tasks.Task.SafeDelay(10, 0, CancellationToken.None))
    End Function

    <Fact>
    Public Sub RunSynchronouslyRunsOnCallingThread()
        Dim threadId = 0
        MELVANIA.Threading.Tasks.Task.RunSynchronously(Sub(x As Integer) threadId = x, System.Threading.Thread.CurrentThread.ManagedThreadId)
        Assert.Equal(System.Threading.Thread.CurrentThread.ManagedThreadId, threadId)
    End Sub

    <Fact>
    Public Sub CheckCancellationRequestReportsOrThrows()
        Using cts As New System.Threading.CancellationTokenSource()
            Assert.False(cts.Token.CheckCancellationRequest())
            cts.Cancel()
            Assert.True(cts.Token.CheckCancellationRequest())
            MELVANIA.Threading.CancellationTokenExtensions.ThrowIfCancellationRequested = True
            Try
                Assert.Throws(Of OperationCanceledException)(Function() cts.Token.CheckCancellationRequest())
            Finally
                MELVANIA.Threading.CancellationTokenExtensions.ThrowIfCancellationRequested = False
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub MutexIsExclusiveAcrossThreadsUntilDisposed()
        Dim name = "Global\MELVANIA.Tests." & Guid.NewGuid().ToString("N")
        Using first As New MELVANIA.Threading.Mutex(name)
            Assert.True(first.WaitOne())
            Assert.True(first.WaitOne(0, False))
            Dim other As Boolean = True
            Dim otherThread As New System.Threading.Thread(Sub()
                                                               Using second As New MELVANIA.Threading.Mutex(name)
                                                                   other = second.WaitOne(50, False)
                                                               End Using
                                                           End Sub)
            otherThread.Start()
            otherThread.Join()
            Assert.False(other)
        End Using
        Dim afterwards As Boolean = False
        Dim laterThread As New System.Threading.Thread(Sub()
                                                           Using second As New MELVANIA.Threading.Mutex(name)
                                                               afterwards = second.WaitOne(1000, False)
                                                           End Using
                                                       End Sub)
        laterThread.Start()
        laterThread.Join()
        Assert.True(afterwards)
    End Sub

    <Fact>
    Public Sub DispatcherInvokesInlineOnItsOwnThread()
        Dim dispatcher = Windows.Threading.Dispatcher.CurrentDispatcher
        Assert.True(dispatcher.IsCurrentThread())
        ' (InvokeIfRequired calls Dispatcher.Invoke(Action / Func(Of T)), which Mono's WindowsBase
        ' lacks: followed through the code only.)
        Dim ran = False
        Assert.Null(dispatcher.BeginInvokeIfRequired(Sub() ran = True))
        Assert.True(ran)
    End Sub
End Class

<Collection("Logger")>
Public Class CancellationTokenSourceTests
    <Fact>
    Public Sub TryResetLogsCallbackFailureAndGivesNewSource()
        Using log As New LogCollector()
            Dim cts As New System.Threading.CancellationTokenSource()
            Dim first = cts
            cts.Token.Register(Sub() Throw New InvalidOperationException("callback"))
            Dim token = MELVANIA.Threading.CancellationTokenSource.TryReset(cts)
            Assert.NotSame(first, cts)
            Assert.False(token.IsCancellationRequested)
            Assert.True(first.IsCancellationRequested)
            Dim entry = Assert.Single(log.Entries)
            Assert.Equal("TryCancelCore", entry.Caller.MemberName)
            Assert.Throws(Of AggregateException)(Sub()
                                                     cts.Token.Register(Sub() Throw New InvalidOperationException("callback"))
                                                     MELVANIA.Threading.CancellationTokenSource.Clear(cts)
                                                 End Sub)
        End Using
    End Sub
End Class
