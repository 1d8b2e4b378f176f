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

End Class
