Imports Lib04.Common.Enums.Enums
Imports Lib04.EventBus
Imports Xunit

Public Class EventBusTests

    <Fact>
    Public Sub DispatchEvent_ReachesWeakListenerOfTheContext_OnTheCallersThread()
        Dim received As New List(Of String)
        Dim callback As Func(Of EventArgs, enumEventBusListenerResult) =
            Function(e)
                received.Add(e.PKey)
                Return enumEventBusListenerResult.ContinueListening
            End Function
        Dim listener = WeakListener.CreateInstance(callback, "F1", "CTX.BUS1", enumEventBusAction.saved)

        Backbone.Singleton.DispatchEvent(New EventArgs(enumEventBusAction.saved, Nothing, "F1", "CTX.BUS1", "K1", Nothing), enumEventBusRunAt.CurrentThread)
        Backbone.Singleton.DispatchEvent(New EventArgs(enumEventBusAction.saved, Nothing, "F1", "OTHER", "K2", Nothing), enumEventBusRunAt.CurrentThread)
        Backbone.Singleton.DispatchEvent(New EventArgs(enumEventBusAction.deleted, Nothing, "F1", "CTX.BUS1", "K3", Nothing), enumEventBusRunAt.CurrentThread)

        Assert.Equal({"K1"}, received)
        GC.KeepAlive(callback)
        listener.RemoveListener()
    End Sub

    <Fact>
    Public Sub ListenerReturningRemoveListener_IsCalledOnce()
        Dim calls As Integer = 0
        Dim callback As Func(Of EventArgs, enumEventBusListenerResult) =
            Function(e)
                calls += 1
                Return enumEventBusListenerResult.removeListener
            End Function
        WeakListener.CreateInstance(callback, "F1", "CTX.BUS2", enumEventBusAction.closed)
        For i As Integer = 1 To 2
            Backbone.Singleton.DispatchEvent(New EventArgs(enumEventBusAction.closed, Nothing, "F1", "CTX.BUS2", "K", Nothing), enumEventBusRunAt.CurrentThread)
        Next
        Assert.Equal(1, calls)
        GC.KeepAlive(callback)
    End Sub

    <Fact>
    Public Sub EventArgs_StringRoundTrip_ReadsNoForeignTypes()
        Dim request As New DataSet("REQ") With {.RemotingFormat = SerializationFormat.Binary}
        request.ExtendedProperties("Note") = "text"
        Dim e As New EventArgs(enumEventBusAction.saved, "named", "F1", "CTX", "K1", request)
        e.Reply("answer", 42, False)
        e.Reply("uid", "reference")
        Dim te As New ThrottleEventArgs(e, WeakListener.ThrottleEventMode.all)
        te.Add(New EventArgs(enumEventBusAction.saved, Nothing, "F1", "CTX", "K2", Nothing))
        Dim copy = CType(EventArgs.FromTable(te.ToTable("T", "E"), "E"), ThrottleEventArgs)
        Assert.Equal({"K1", "K2"}, copy.InnerEventArgs().Select(Function(i) i.PKey).ToArray())
        Dim first = CType(CType(e, String), EventArgs)
        Assert.Equal("text", first.Request.ExtendedProperties("Note"))
        Assert.Equal(42, first.Response("answer"))
        Assert.Equal("reference", CType(first.Response("uid"), List(Of Object)).Single())

        request.ExtendedProperties("Note") = New IO.FileInfo("note.txt")
        Assert.Null(CType(CType(e, String), EventArgs))
    End Sub

    <Fact>
    Public Sub Debounce_BundlesABurstIntoOneCall()
        Dim calls As Integer = 0
        Dim bundled As Integer = 0
        Dim err As String = Nothing
        Dim done As New System.Threading.ManualResetEventSlim(False)
        Dim callback As Func(Of ThrottleEventArgs, enumEventBusListenerResult) =
            Function(te)
                Try
                System.Threading.Interlocked.Increment(calls)
                bundled = te.InnerEventArgs().Count()
                Catch ex As Exception
                    err = ex.ToString()
                End Try
                done.Set()
                Return enumEventBusListenerResult.ContinueListening
            End Function
        Dim listener = WeakListener.Debounce.CreateInstance(150, WeakListener.ThrottleEventMode.all, callback, "F1", "CTX.BUS3", enumEventBusAction.opened)
        For i As Integer = 1 To 3
            Backbone.Singleton.DispatchEvent(New EventArgs(enumEventBusAction.opened, Nothing, "F1", "CTX.BUS3", "K" & i, Nothing), enumEventBusRunAt.CurrentThread)
            System.Threading.Thread.Sleep(30)
        Next
        Assert.True(done.Wait(5000))
        Assert.Null(err)
        System.Threading.Thread.Sleep(300)
        Assert.Equal(1, calls)
        Assert.Equal(3, bundled)
        GC.KeepAlive(callback)
        listener.RemoveListener()
    End Sub

End Class
