Imports ObroFen.Threading
Imports Xunit

Public Class ThreadingTests

    <Fact>
    Public Sub Parallel_RunsJobsAndRaisesDone()
        Dim count As Integer
        Dim done As New Global.System.Threading.ManualResetEvent(False)
        Dim gate As New Global.System.Threading.ManualResetEvent(False)
        Dim jobs As New ObroFen.Threading.Parallel(2, False)
        AddHandler jobs.Done, Sub(sender As Object, e As EventArgs) done.Set()
        For i = 1 To 5
            jobs.ExecuteParallel(Sub(p As ObroFen.Threading.Parallel)
                                     ' Held until all jobs are queued: an instance whose work
                                     ' is done stops and takes no further jobs.
                                     gate.WaitOne(5000)
                                     Global.System.Threading.Interlocked.Increment(count)
                                 End Sub)
        Next
        gate.Set()
        Assert.True(done.WaitOne(5000))
        Assert.Equal(5, count)
    End Sub

    <Fact>
    Public Sub Parallel_TryExecuteParallelRunsMainThreadInstanceToTheEnd()
        Dim owner As New Object()
        Dim count As Integer
        Dim jobs As New ObroFen.Threading.Parallel(2, True)
        jobs.AddOwner(owner)
        ' The first job makes the calling thread the main thread; its nested job runs on a worker.
        Dim caller As New Global.System.Threading.Thread(
            Sub()
                ObroFen.Threading.Parallel.TryExecuteParallel(owner,
                    Sub(p As ObroFen.Threading.Parallel)
                        p.ExecuteParallel(Sub() Global.System.Threading.Interlocked.Increment(count))
                    End Sub)
            End Sub)
        caller.IsBackground = True
        caller.Start()
        Assert.True(caller.Join(5000))
        Assert.Equal(1, count)
    End Sub

    <Fact>
    Public Sub Parallel_AbortByThreadCallsTheCallbackForThatThread()
        Dim started As New Global.System.Threading.ManualResetEvent(False)
        Dim gate As New Global.System.Threading.ManualResetEvent(False)
        Dim worker As Global.System.Threading.Thread = Nothing
        Dim jobs As New ObroFen.Threading.Parallel(2, False)
        jobs.ExecuteParallel(Sub()
                                 worker = Global.System.Threading.Thread.CurrentThread
                                 started.Set()
                                 gate.WaitOne(5000)
                             End Sub)
        Assert.True(started.WaitOne(5000))
        Dim called As New List(Of Global.System.Threading.Thread)
        ObroFen.Threading.Parallel.Abort(worker, Sub(t) called.Add(t))
        gate.Set()
        Assert.Equal({worker}, called)
    End Sub

    Private Class GatedMethod
        Inherits AsyncMethod

        Public Sub New(gate As Global.System.Threading.WaitHandle)
            MyBase.New(gate)
        End Sub

        Protected Overrides Sub Initialize(args() As Object)
        End Sub

        Protected Overrides Sub Execute(args() As Object)
            DirectCast(args(0), Global.System.Threading.WaitHandle).WaitOne(5000)
        End Sub
    End Class

    <Fact>
    Public Sub AsyncMethod_ReleasesEveryJoin()
        Dim gate As New Global.System.Threading.ManualResetEvent(False)
        Dim method As New GatedMethod(gate)
        Dim joins = (From i In Enumerable.Range(0, 2)
                     Select New Global.System.Threading.Thread(Sub() method.Join()) With {.IsBackground = True}).ToArray()
        For Each t In joins
            t.Start()
        Next
        Global.System.Threading.Thread.Sleep(300)
        gate.Set()
        For Each t In joins
            Assert.True(t.Join(5000))
        Next
    End Sub

    <Fact>
    Public Sub NextGenEnumerable_FailingFactoryEndsForEach()
        Dim calls As Integer
        Dim items As New NextGenEnumerable(Of List(Of Integer), Integer)({1},
            Function()
                calls += 1
                If calls > 1 Then Throw New InvalidOperationException("factory")
                Return New List(Of Integer)
            End Function)
        Dim failure As Exception = Nothing
        Dim runner As New Global.System.Threading.Thread(
            Sub()
                Try
                    items.ForEach(Sub(i)
                                  End Sub, 1)
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        runner.IsBackground = True
        runner.Start()
        Assert.True(runner.Join(5000))
        Assert.IsType(Of InvalidOperationException)(failure)
    End Sub

End Class
