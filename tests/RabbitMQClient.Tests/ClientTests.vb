Imports System.Threading
Imports RabbitMQClient
Imports Xunit

' Runs against a real broker on loopback (rabbitmq-server, user guest).
Public Class ClientTests
    Private Shared Function NewClient() As Client
        Return New Client("guest", "guest", "127.0.0.1")
    End Function

    Private Shared Function UniqueName(prefix As String) As String
        Return prefix & "_" & Guid.NewGuid().ToString("N")
    End Function

    <Fact>
    Public Sub RpcReachesServiceAddedWithAddRPCService()
        Dim serviceName = UniqueName("svc")
        Using server = NewClient(), caller = NewClient()
            server.AddRPCService(Of String, String)(serviceName, Function(name, arg) arg & "@" & name)
            Assert.True(caller.IsServiceAvailable(serviceName))
            Assert.Equal("x@" & serviceName, caller.RPC(serviceName, "x", 10000))
        End Using
    End Sub

    <Fact>
    Public Sub BeginRpcCarriesPropertyBags()
        Dim serviceName = UniqueName("classify")
        Using server = NewClient(), caller = NewClient()
            server.AddRPCService(serviceName,
                Function(name, received)
                    Dim bag = DirectCast(received, PropertyBag)
                    Dim reply As New PropertyBag()
                    reply("Count") = CInt(bag("Count")) + 1
                    Return reply
                End Function)
            Dim arg As New PropertyBag()
            arg("Count") = 41
            Dim request = caller.BeginRPC(serviceName, arg)
            Assert.True(request.AsyncWaitHandle.WaitOne(10000))
            Dim result = DirectCast(caller.EndRPC(request), PropertyBag)
            Assert.Equal(42, NVL(result, "Count", 0))
        End Using
    End Sub

    <Fact>
    Public Sub RpcServiceReadsNoForeignTypeFromTheBody()
        Dim serviceName = UniqueName("foreign")
        Using server = NewClient(), caller = NewClient()
            server.AddRPCService(serviceName, Function(name, received) If(TypeOf received Is PropertyBag, "bag", received.GetType().Name))
            Dim arg As New PropertyBag()
            arg("File") = New IO.FileInfo("report.txt")
            ' The body stays unread bytes, as for any body that cannot be deserialized.
            Assert.Equal("Byte[]", caller.RPC(serviceName, arg, 10000))
        End Using
    End Sub

    <Fact>
    Public Sub EndRpcWaitsForTheResult()
        Dim serviceName = UniqueName("late")
        Using server = NewClient(), caller = NewClient()
            server.AddRPCService(Of String, String)(serviceName, Function(name, arg)
                                                                     Thread.Sleep(500)
                                                                     Return arg & "!"
                                                                 End Function)
            Assert.Equal("x!", caller.EndRPC(caller.BeginRPC(serviceName, "x")))
        End Using
    End Sub

    <Fact>
    Public Sub ServiceFailureComesBackAsRPCRequestException()
        Dim serviceName = UniqueName("failing")
        Using server = NewClient(), caller = NewClient()
            server.AddRPCService(serviceName, Function(name, arg) As Object
                                                  Throw New InvalidOperationException("boom")
                                              End Function)
            Dim ex = Assert.Throws(Of RPCRequestException)(Sub() caller.RPC(serviceName, "x", 10000))
            Assert.Equal("boom", ex.InnerException.Message)
        End Using
    End Sub

    <Fact>
    Public Sub SlowServiceTimesOut()
        Dim serviceName = UniqueName("slow")
        Using server = NewClient(), caller = NewClient()
            server.AddRPCService(serviceName, Function(name, arg)
                                                  Thread.Sleep(1500)
                                                  Return arg
                                              End Function)
            Assert.Throws(Of TimeoutException)(Sub() caller.RPC(serviceName, "x", 200))
        End Using
    End Sub

    <Fact>
    Public Sub RpcWithoutServiceFailsAndServiceIsUnavailable()
        Dim serviceName = UniqueName("nobody")
        Using server = NewClient(), caller = NewClient()
            server.AddRPCService(serviceName, Function(name, arg) arg)
            server.RemoveRPCService(serviceName)
            Assert.False(caller.IsServiceAvailable(serviceName))
            Assert.Throws(Of RPCRequestException)(Sub() caller.RPC(serviceName, "x", 2000))
            Assert.False(caller.IsServiceAvailable(UniqueName("undeclared")))
        End Using
    End Sub

    <Fact>
    Public Sub DispatchEventReachesHandlerUntilRemoved()
        Dim routingKey = UniqueName("doc") & ".changed"
        Dim received As New List(Of String)
        Dim arrived As New AutoResetEvent(False)
        Dim handler As Action(Of String, String) = Sub(key, message)
                                                       SyncLock received
                                                           received.Add(key & "|" & message)
                                                       End SyncLock
                                                       arrived.Set()
                                                   End Sub
        Using listener = NewClient(), sender = NewClient()
            listener.AddHandler(Of String)(routingKey, handler)
            sender.DispatchEvent(Of String)(routingKey, "hello")
            Assert.True(arrived.WaitOne(10000))
            Assert.Equal(routingKey & "|hello", received.Single())

            listener.RemoveHandler(Of String)(routingKey, handler)
            sender.DispatchEvent(Of String)(routingKey, "again")
            Assert.False(arrived.WaitOne(500))
        End Using
    End Sub

    <Fact>
    Public Sub DispatchEventWithRawBytes()
        Dim routingKey = UniqueName("raw")
        Dim payload As Byte() = Nothing
        Dim arrived As New AutoResetEvent(False)
        Using listener = NewClient(), sender = NewClient()
            listener.AddHandler(routingKey, Sub(key As String, body As Byte())
                                                payload = body
                                                arrived.Set()
                                            End Sub)
            sender.DispatchEvent(routingKey, New Byte() {1, 2, 3})
            Assert.True(arrived.WaitOne(10000))
            Assert.Equal(New Byte() {1, 2, 3}, payload)
        End Using
    End Sub
End Class
