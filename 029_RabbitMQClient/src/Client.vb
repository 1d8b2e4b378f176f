Imports System.IO
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Text.RegularExpressions
Imports System.Threading
Imports RabbitMQ.Client
Imports RabbitMQClient.Contracts
Imports RabbitMQ.Client.Events

''' <summary>
''' Wraps a RabbitMQ connection factory to offer three messaging styles: publishing events to an
''' exchange, subscribing to events through per-handler queues, and request/reply RPC between
''' callers and named service queues. Every payload passes through ConvertToMessageBody and
''' ConvertFromMessageBody. These carry a version-stripped type name in the message Type property,
''' send strings as UTF-8 and raw bytes as they are, and use BinaryFormatter for anything else.
''' Subscriptions share one lazily opened consumer connection. RPC requests, services and the single
''' reply queue share a separate lazily opened RPC connection, and replies are matched to pending
''' requests by correlation id. Connections, registries and request completion are guarded by the
''' one _syncObject lock, and Dispose tears down consumers before the channels and connections they
''' run on.
''' </summary>
Public Class Client
    Implements IDisposable

    ''' <summary>
    ''' Builds the factory once, and every connection the client opens later comes from it,
    ''' including the per-call publish connections. The port is set only when one is passed;
    ''' otherwise the factory's default stands.
    ''' </summary>
    Public Sub New(userName As String, password As String, hostName As String, Optional port As Integer? = Nothing)
        _connectionFactory = New ConnectionFactory With {
            .HostName = hostName,
            .UserName = userName,
            .Password = password
        }
        If port IsNot Nothing Then
            _connectionFactory.Port = port.Value
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub

    Public Shared Function AssemblyQualifiedName(ByVal type As Type) As String
        Dim regex = New Regex(",\s*(Version\s*=\s*[^,\]]*|Culture=[^,\]]*|PublicKeyToken\s*=\s*(null|[0-9a-f]*))", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Return regex.Replace(type.AssemblyQualifiedName, String.Empty)
    End Function

    ''' <summary>
    ''' Publishes at once, because the RPCRequest constructor sends the message, and the returned
    ''' request is later passed to EndRPC. The constructor throws if the service queue has no
    ''' consumer. asyncState and callback are reordered here to match the constructor's parameter
    ''' order.
    ''' </summary>
    Public Function BeginRPC(serviceName As String, arg As Object, Optional asyncState As Object = Nothing, Optional callback As AsyncCallback = Nothing) As IRPCRequest
        Return New RPCRequest(Me, serviceName, arg, callback, asyncState)
    End Function

    ''' <summary>
    ''' Reverses ConvertToMessageBody, keyed on the Type header. No header, no body, an unresolvable
    ''' name or Byte() all return the bytes unchanged, String decodes as UTF-8, and any other type
    ''' is read with BinaryFormatter. Deserialization failures, including binder rejections, are
    ''' swallowed and the raw bytes are returned, so a caller expecting a typed object can receive
    ''' Byte() instead.
    ''' </summary>
    Private Shared Function ConvertFromMessageBody(messageBody As Byte(), messageType As String) As Object
        If String.IsNullOrEmpty(messageType) OrElse messageBody Is Nothing Then
            Return messageBody
        End If

        Dim resolvedType = Type.GetType(messageType)
        If resolvedType Is Nothing OrElse resolvedType Is GetType(Byte()) Then
            Return messageBody
        End If

        If resolvedType Is GetType(String) Then
            Return System.Text.Encoding.UTF8.GetString(messageBody)
        End If

        ' The binder runs for every type named in the stream; a rejection throws
        ' SerializationException, which the Catch below turns into the raw-bytes result.
        Dim formatter = New BinaryFormatter() With {.Binder = New MessageTypeBinder()}
        Using stream = New MemoryStream(messageBody)
            stream.Position = 0

            Try
                Return formatter.Deserialize(stream)
            Catch
                Return messageBody
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Restricts the types read from a message body to those that senders write: this library's own types
    ''' (PropertyBag, RPCRequestException), the types of the programs built on it, exceptions (a failed service
    ''' replies with one, its Data in a ListDictionaryInternal), primitive values, and the generic lists,
    ''' dictionaries with their pairs and string comparer, and nullables that hold them.
    ''' </summary>
    Private NotInheritable Class MessageTypeBinder
        Inherits SerializationBinder

        ''' <summary>
        ''' Non-generic, non-primitive types accepted by exact match. ListDictionaryInternal and its
        ''' node type are looked up by name because they are not public; they appear as the backing
        ''' store of Exception.Data.
        ''' </summary>
        Private Shared ReadOnly HelperTypes() As Type = {GetType(String), GetType(Date), GetType(Decimal), GetType(TimeSpan), EqualityComparer(Of String).Default.GetType(),
                                                         Type.GetType("System.Collections.ListDictionaryInternal"), Type.GetType("System.Collections.ListDictionaryInternal+DictionaryNode")}
        ''' <summary>
        ''' Open generic definitions; a constructed type such as Dictionary(Of String, Integer)
        ''' matches through GetGenericTypeDefinition.
        ''' </summary>
        Private Shared ReadOnly GenericHelperTypes() As Type = {GetType(List(Of )), GetType(Dictionary(Of ,)), GetType(KeyValuePair(Of ,)), GetType(Nullable(Of ))}
        ''' <summary>
        ''' Simple name of this assembly, compared against each candidate assembly's references to
        ''' accept types from programs built on this library.
        ''' </summary>
        Private Shared ReadOnly OwnName As String = GetType(Client).Assembly.GetName().Name

        Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            ' throwOnError False makes an unknown name yield Nothing, which falls through to the
            ' SerializationException below rather than failing inside Type.GetType.
            Dim t As Type = Type.GetType(typeName & ", " & assemblyName, False)
            If t IsNot Nothing AndAlso
               (t.Assembly Is GetType(Client).Assembly OrElse
                GetType(Exception).IsAssignableFrom(t) OrElse
                t.IsPrimitive OrElse
                Array.IndexOf(HelperTypes, t) >= 0 OrElse
                (t.IsGenericType AndAlso Array.IndexOf(GenericHelperTypes, t.GetGenericTypeDefinition()) >= 0) OrElse
                t.Assembly.GetReferencedAssemblies().Any(Function(reference) reference.Name = OwnName)) Then
                Return t
            End If
            Throw New SerializationException("Unexpected type in message body: " & typeName)
        End Function
    End Class

    ''' <summary>
    ''' Writes the payload and sets replyProperties.Type so the receiver's ConvertFromMessageBody
    ''' can choose a decoding. Nothing and Byte() pass through with no Type, so receivers treat them
    ''' as raw bytes, and strings become UTF-8. Everything else goes through BinaryFormatter; if
    ''' serializing fails, the caught exception becomes the new response and the loop runs again, so
    ''' the peer receives the serialization error in place of the value.
    ''' </summary>
    Private Shared Function ConvertToMessageBody(response As Object, ByVal replyProperties As IBasicProperties) As Byte()
        Dim result As Byte() = Nothing

        While True
            If response Is Nothing OrElse TypeOf response Is Byte() Then
                ' DirectCast of Nothing gives Nothing, so a null response becomes a null body.
                result = DirectCast(response, Byte())
                Exit While
            End If

            Dim stringResponse = TryCast(response, String)
            If stringResponse IsNot Nothing Then
                result = System.Text.Encoding.UTF8.GetBytes(stringResponse)
                replyProperties.Type = AssemblyQualifiedName(GetType(String))
                Exit While
            End If

            Dim formatter = New BinaryFormatter()
            Using stream = New MemoryStream()
                Try
                    formatter.Serialize(stream, response)
                    ' Type is set only after Serialize succeeds, so a failed attempt leaves no
                    ' stale type name for the next pass.
                    replyProperties.Type = AssemblyQualifiedName(response.GetType())
                    result = stream.ToArray()
                    Exit While
                Catch e As Exception
                    response = e
                End Try
            End Using
        End While

        Return result
    End Function

    ''' <summary>
    ''' Opens a fresh connection and channel for every call and closes both on return.
    ''' ExchangeDeclare is repeated each time so publishing works even before any subscriber exists;
    ''' if the exchange already exists, it must have the same type. No properties are sent, so
    ''' subscribers see an empty Type and get the bytes unchanged.
    ''' </summary>
    Public Sub DispatchEvent(routingKey As String, messageBody As Byte(), Optional exchange As String = "topic_DispatchEvent", Optional exchangeType As enumExchangeType = enumExchangeType.topic)
        Using connection = _connectionFactory.CreateConnection()
            Using channel = connection.CreateModel()
                channel.ExchangeDeclare(exchange, exchangeType.ToString())
                channel.BasicPublish(exchange, routingKey, Nothing, messageBody)
            End Using
        End Using
    End Sub

    Public Sub DispatchEvent(Of TMessage)(routingKey As String, messageBody As TMessage, Optional exchange As String = "topic_DispatchEvent", Optional exchangeType As enumExchangeType = enumExchangeType.topic)
        Using connection = _connectionFactory.CreateConnection()
            Using channel = connection.CreateModel()
                ' Properties are created before the body because ConvertToMessageBody writes the
                ' Type header into them.
                Dim basicProperties = channel.CreateBasicProperties()
                channel.ExchangeDeclare(exchange, exchangeType.ToString())
                channel.BasicPublish(exchange, routingKey, basicProperties, ConvertToMessageBody(messageBody, basicProperties))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Blocks until the request completes. The handle is created with the current completion state
    ''' under the client lock, so a reply that arrived before this call leaves it already signaled.
    ''' An aborted request completes with Nothing. Only exceptions carrying a stack trace, meaning
    ''' they were thrown before being sent, are rethrown wrapped; an exception the service returned
    ''' as a plain value comes back unchanged.
    ''' </summary>
    Public Function EndRPC(rpcRequest As IRPCRequest) As Object
        DirectCast(rpcRequest, RPCRequest).AsyncWaitHandle(True).WaitOne()
        Dim result = DirectCast(rpcRequest, RPCRequest).Result

        Dim ex = TryCast(result, Exception)
        If ex IsNot Nothing AndAlso Not String.IsNullOrEmpty(ex.StackTrace) Then
            Throw New RPCRequestException(ex)
        End If

        Return result
    End Function

    ''' <summary>
    ''' Counts consumers on the queue named after the service. A missing queue makes the check fail
    ''' on the broker, and the Catch turns that into False.
    ''' </summary>
    Public Function IsServiceAvailable(serviceName As String) As Boolean
        Using connection = _connectionFactory.CreateConnection()
            Using channel = connection.CreateModel()
                Try
                    Return channel.ConsumerCount(serviceName) > 0
                Catch
                    Return False
                End Try
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Synchronous RPC built on RPCRequest. The reply callback signals pendingOperationCompleted
    ''' only while completedSynchronously is still True. After the wait ends, the flag is cleared
    ''' under the same lock, so a reply arriving after a timeout cannot Set the handle once the
    ''' Using has disposed it. A timeout of -1 waits indefinitely.
    ''' </summary>
    Public Function RPC(serviceName As String, arg As Object, Optional timeoutMilliseconds As Integer = -1) As Object
        Using pendingOperationCompleted = New EventWaitHandle(False, EventResetMode.AutoReset)
            Dim completedSynchronously = True

            Dim request = New RPCRequest(Me, serviceName, arg,
                 Sub(ar)
                     SyncLock _syncObject
                         If completedSynchronously Then
                             pendingOperationCompleted.Set()
                         End If
                     End SyncLock
                 End Sub,
                 Nothing)

            ' WaitOne returns False only when the timeout elapses first, for example after 5000 ms
            ' with no reply.
            Dim operationTimedOut = Not pendingOperationCompleted.WaitOne(timeoutMilliseconds)
            SyncLock _syncObject
                completedSynchronously = False
            End SyncLock

            If operationTimedOut Then
                ' Abort removes the pending entry so a late reply is dropped, and completes the
                ' request with Nothing before the TimeoutException is raised.
                request.Abort()
                Throw New TimeoutException()
            End If

            Dim result = request.Result

            Dim ex = TryCast(result, Exception)
            If ex IsNot Nothing AndAlso Not String.IsNullOrEmpty(ex.StackTrace) Then
                Throw New RPCRequestException(ex)
            End If

            Return result
        End Using
    End Function

    ''' <summary>
    ''' Runs on the reply consumer's thread. The correlation id is looked up and removed in one
    ''' locked step. A duplicate reply, or a reply for a request already aborted or timed out,
    ''' therefore finds no entry and is dropped.
    ''' </summary>
    Private Sub RPCReplyConsumer_Received(sender As Object, e As BasicDeliverEventArgs)
        Dim request As RPCRequest = Nothing

        SyncLock _syncObject
            If _rpcPendingRequests.TryGetValue(e.BasicProperties.CorrelationId, request) Then
                _rpcPendingRequests.Remove(e.BasicProperties.CorrelationId)
            End If
        End SyncLock

        ' Result is set outside the lock; the setter takes the lock itself and runs the request's
        ' callback after releasing it.
        If request IsNot Nothing Then
            request.Result = ConvertFromMessageBody(e.Body.ToArray(), If(e.BasicProperties IsNot Nothing, e.BasicProperties.Type, Nothing))
        End If
    End Sub

    ''' <summary>
    ''' Teardown runs once, and _isDisposed is set even for a call with disposing False. Event
    ''' consumers are disposed before the consumer channel they cancel on. RPC services and the
    ''' reply consumer are cancelled before the RPC channel and connection close.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        SyncLock _syncObject
            If Not _isDisposed Then
                If disposing Then
                    For Each pair In _eventingConsumers
                        For i As Integer = 0 To pair.Value.Count - 1
                            pair.Value(i).Dispose()
                        Next
                    Next
                    _eventingConsumers.Clear()

                    If _consumerConnection IsNot Nothing Then
                        _consumerChannel.Dispose()
                        _consumerConnection.Dispose()

                        _consumerChannel = Nothing
                        _consumerConnection = Nothing
                    End If

                    For Each pair In _rpcServices
                        pair.Value.Dispose()
                    Next
                    _rpcServices.Clear()

                    If _rpcConnection IsNot Nothing Then
                        If _rpcReplyConsumer IsNot Nothing Then
                            _rpcChannel.BasicCancel(_rpcReplyConsumerTag)
                        End If
                        _rpcChannel.Dispose()
                        _rpcConnection.Dispose()

                        _rpcReplyConsumer = Nothing
                        _rpcChannel = Nothing
                        _rpcConnection = Nothing
                    End If
                End If
            End If
            _isDisposed = True
        End SyncLock
    End Sub

#Region "Event dispatch"
    ''' <summary>
    ''' One subscription. Each instance declares its own server-named queue, binds it to the
    ''' exchange with one routing key and consumes it with automatic acknowledgement, so every
    ''' handler receives its own copy of each matching event.
    ''' </summary>
    Private Class EventingConsumer
        Inherits EventingBasicConsumer
        Implements IDisposable

        Public Sub New(client As Client, exchange As String, exchangeType As enumExchangeType, routingKey As String, handler As Action(Of String, Byte()))
            ' Casting to Delegate routes through the protected constructor, whose SetHandler call
            ' is virtual so a subclass can store the delegate in its own typed field.
            Me.New(client, exchange, exchangeType, routingKey, DirectCast(handler, [Delegate]))
        End Sub

        Protected Sub New(client As Client, exchange As String, exchangeType As enumExchangeType, routingKey As String, handler As [Delegate])
            MyBase.New(client._consumerChannel)

            ' The Received handler and the delegate are attached before BasicConsume starts
            ' delivery, so the first message cannot arrive at an unset handler.
            AddHandler MyBase.Received, AddressOf OnReceived

            _channel = client._consumerChannel
            _client = client
            SetHandler(handler)

            ' The parameterless QueueDeclare asks the broker for a server-named, exclusive,
            ' auto-delete queue.
            _queueName = _channel.QueueDeclare().QueueName

            _channel.ExchangeDeclare(exchange, exchangeType.ToString)
            _channel.QueueBind(_queueName, exchange, routingKey)
            _consumerTag = _channel.BasicConsume(_queueName, True, Me)
        End Sub

        ''' <summary>
        ''' Cancels the consumer and deletes its queue; the channel is shared with other
        ''' subscriptions and stays open.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            RemoveHandler MyBase.Received, AddressOf OnReceived

            _channel.BasicCancel(_consumerTag)
            _channel.QueueDelete(_queueName)
        End Sub

        ''' <summary>
        ''' Compares target and method rather than delegate identity, so a fresh delegate built from
        ''' the same method on the same object matches the one registered.
        ''' </summary>
        Public Function ContainsHandler(handler As [Delegate]) As Boolean
            Dim eventingHandler = GetHandler()
            Return handler.Target Is eventingHandler.Target AndAlso handler.Method.MethodHandle = eventingHandler.Method.MethodHandle
        End Function

        Protected Overridable Function GetHandler() As [Delegate]
            Return _handler
        End Function

        Protected Overridable Sub SetHandler(handler As [Delegate])
            _handler = TryCast(handler, Action(Of String, Byte()))
        End Sub

        ''' <summary>
        ''' Passes the body through with no type check.
        ''' </summary>
        Protected Overridable Sub OnReceived(sender As Object, e As BasicDeliverEventArgs)
            _handler.Invoke(e.RoutingKey, e.Body.ToArray())
        End Sub

        Dim _channel As IModel
        Dim _client As Client
        Dim _consumerTag As String
        Dim _handler As Action(Of String, Byte())
        Dim _queueName As String
    End Class

    ''' <summary>
    ''' Typed subscription: the base class does the queue setup, while this class keeps its own
    ''' Action(Of String, TMessage) and decodes each body to TMessage.
    ''' </summary>
    Private Class EventingConsumer(Of TMessage)
        Inherits EventingConsumer

        Public Sub New(client As Client, exchange As String, exchangeType As enumExchangeType, routingKey As String, handler As Action(Of String, TMessage))
            MyBase.New(client, exchange, exchangeType, routingKey, DirectCast(handler, [Delegate]))
        End Sub

        Protected Overrides Function GetHandler() As [Delegate]
            Return _handler
        End Function

        ''' <summary>
        ''' Called from the base constructor, so the typed field is set before BasicConsume starts.
        ''' </summary>
        Protected Overrides Sub SetHandler(handler As [Delegate])
            _handler = TryCast(handler, Action(Of String, TMessage))
        End Sub

        ''' <summary>
        ''' Without a Type header the body is decoded as if it were TMessage, so a raw DispatchEvent
        ''' read with TMessage String decodes as UTF-8. With a header, the named type must resolve
        ''' and be assignable to TMessage; when TMessage is Object, for example, any resolvable type
        ''' passes. Otherwise ArgumentException is thrown on the consumer thread and the handler is
        ''' not called.
        ''' </summary>
        Protected Overrides Sub OnReceived(sender As Object, e As BasicDeliverEventArgs)
            Dim messageType = If(e.BasicProperties IsNot Nothing, e.BasicProperties.Type, Nothing)
            If String.IsNullOrEmpty(messageType) Then
                _handler.Invoke(e.RoutingKey, CType(ConvertFromMessageBody(e.Body.ToArray(), AssemblyQualifiedName(GetType(TMessage))), TMessage))
            Else
                Dim resolvedType = Type.GetType(messageType, False)
                If resolvedType IsNot Nothing AndAlso GetType(TMessage).IsAssignableFrom(resolvedType) Then
                    _handler.Invoke(e.RoutingKey, CType(ConvertFromMessageBody(e.Body.ToArray(), messageType), TMessage))
                Else
                    Throw New ArgumentException($"Unexpected message-type ('{messageType}')")
                End If
            End If
        End Sub

        Dim _handler As Action(Of String, TMessage)
    End Class

    ''' <summary>
    ''' _consumerConnection and _consumerChannel are opened by the first AddHandler, shared by every
    ''' subscription, and closed by RemoveHandler once the last one is gone.
    ''' </summary>
    Private ReadOnly _connectionFactory As ConnectionFactory
    Private _consumerChannel As IModel
    Private _consumerConnection As IConnection
    Private _isDisposed As Boolean
    Private ReadOnly _eventingConsumers As New Dictionary(Of String, List(Of EventingConsumer))

    ''' <summary>
    ''' Adding the same handler twice creates two consumers and delivers each event twice;
    ''' RemoveHandler takes them away one at a time.
    ''' </summary>
    Public Sub [AddHandler](routingKey As String, handler As Action(Of String, Byte()), Optional exchange As String = "topic_DispatchEvent", Optional exchangeType As enumExchangeType = enumExchangeType.topic)
        Dim consumers As List(Of EventingConsumer) = Nothing
        Dim identifier = $"{routingKey}@{exchange}"

        SyncLock _syncObject
            If _consumerConnection Is Nothing Then
                _consumerConnection = _connectionFactory.CreateConnection()
                _consumerChannel = _consumerConnection.CreateModel()
            End If

            If Not _eventingConsumers.TryGetValue(identifier, consumers) Then
                consumers = New List(Of EventingConsumer)()
                _eventingConsumers(identifier) = consumers
            End If

            ' Constructing the consumer declares, binds and starts consuming its queue while the
            ' lock is held, so a concurrent RemoveHandler cannot close the channel mid-setup.
            consumers.Add(New EventingConsumer(Me, exchange, exchangeType, routingKey, handler))
        End SyncLock
    End Sub

    ''' <summary>
    ''' Same as the untyped overload, except that the consumer decodes bodies to TMessage.
    ''' </summary>
    Public Sub [AddHandler](Of TMessage)(routingKey As String, handler As Action(Of String, TMessage), Optional exchange As String = "topic_DispatchEvent", Optional exchangeType As enumExchangeType = enumExchangeType.topic)
        Dim consumers As List(Of EventingConsumer) = Nothing
        Dim identifier = $"{routingKey}@{exchange}"

        SyncLock _syncObject
            If _consumerConnection Is Nothing Then
                _consumerConnection = _connectionFactory.CreateConnection()
                _consumerChannel = _consumerConnection.CreateModel()
            End If

            If Not _eventingConsumers.TryGetValue(identifier, consumers) Then
                consumers = New List(Of EventingConsumer)()
                _eventingConsumers(identifier) = consumers
            End If

            consumers.Add(New EventingConsumer(Of TMessage)(Me, exchange, exchangeType, routingKey, handler))
        End SyncLock
    End Sub

    Public Sub [RemoveHandler](routingKey As String, handler As Action(Of String, Byte()), Optional exchange As String = "topic_DispatchEvent")
        ' Byte() as TMessage lets the untyped delegate reach the shared removal logic; matching
        ' uses target and method only, so an untyped consumer is found.
        Me.[RemoveHandler](Of Byte())(routingKey, handler, exchange)
    End Sub

    ''' <summary>
    ''' Removes the first consumer whose handler matches and deletes its queue. Exit For is needed
    ''' because RemoveAt shifts the later items; without it the loop would skip one and could run
    ''' past the shrunken end.
    ''' </summary>
    Public Sub [RemoveHandler](Of TMessage)(routingKey As String, handler As Action(Of String, TMessage), Optional exchange As String = "topic_DispatchEvent")
        Dim consumers As List(Of EventingConsumer) = Nothing
        Dim identifier = $"{routingKey}@{exchange}"

        SyncLock _syncObject
            If _eventingConsumers.TryGetValue(identifier, consumers) Then
                For consumerIndex As Integer = 0 To consumers.Count - 1
                    Dim consumer = consumers(consumerIndex)
                    If consumer.ContainsHandler(handler) Then
                        consumers.RemoveAt(consumerIndex)
                        consumer.Dispose()
                        Exit For
                    End If
                Next

                ' An empty list is dropped so a key counts only while it has handlers.
                If consumers.Count = 0 Then
                    _eventingConsumers.Remove(identifier)
                End If
            End If

            ' When no subscriptions remain, the shared consumer connection is closed; the next
            ' AddHandler reopens it.
            If _eventingConsumers.Count = 0 AndAlso _consumerConnection IsNot Nothing Then
                _consumerChannel.Dispose()
                _consumerConnection.Dispose()

                _consumerChannel = Nothing
                _consumerConnection = Nothing
            End If
        End SyncLock
    End Sub
#End Region

#Region "RPC Client"
    ''' <summary>
    ''' One outgoing call, whose identifier is a 32-hex-digit GUID used as the CorrelationId. The
    ''' constructor lazily opens the shared RPC connection and the single reply queue. It registers
    ''' itself as pending before publishing, so a fast reply finds it, and publishes on its own
    ''' connection, which is closed when the result arrives or on abort.
    ''' </summary>
    Private Class RPCRequest
        Implements IRPCRequest

        Public Sub New(client As Client, serviceName As String, arg As Object, Optional callback As AsyncCallback = Nothing, Optional asyncState As Object = Nothing, Optional completedSynchronously As Boolean = False)
            _identifier = Guid.NewGuid().ToString("N")
            _client = client

            _callback = callback
            _asyncState = asyncState
            _completedSynchronously = completedSynchronously

            With client
                SyncLock ._syncObject
                    If ._rpcConnection Is Nothing Then
                        ._rpcConnection = ._connectionFactory.CreateConnection()
                        ._rpcChannel = ._rpcConnection.CreateModel()
                    End If

                    If ._rpcReplyConsumer Is Nothing Then
                        ._rpcReplyConsumer = New EventingBasicConsumer(._rpcChannel)
                        ' Server-named exclusive queue that every request of this client gives as
                        ' ReplyTo.
                        ._rpcReplyQueueName = ._rpcChannel.QueueDeclare().QueueName
                        AddHandler ._rpcReplyConsumer.Received, AddressOf client.RPCReplyConsumer_Received
                        ._rpcReplyConsumerTag = ._rpcChannel.BasicConsume(._rpcReplyQueueName, True, ._rpcReplyConsumer)
                    End If

                    ' Registered before the publish below, because RPCReplyConsumer_Received needs
                    ' the entry to route the reply.
                    ._rpcPendingRequests(_identifier) = Me
                End SyncLock
            End With

            ' A separate connection per request. It is stored in _connection only after the
            ' service check passes, so the Catch closes it through the locals.
            Dim connection = client._connectionFactory.CreateConnection()
            Dim channel = connection.CreateModel()
            Try
                ' With no consumer no reply would ever come, so the call fails fast; a missing
                ' queue also throws here and reaches the same Catch.
                If channel.ConsumerCount(serviceName) = 0 Then
                    Throw New RPCRequestException()
                End If

                Dim properties = channel.CreateBasicProperties()

                _connection = connection
                _channel = channel

                properties.CorrelationId = _identifier
                properties.ReplyTo = client._rpcReplyQueueName

                _channel.BasicPublish("", serviceName, properties, ConvertToMessageBody(arg, properties))
            Catch ex As Exception
                ' On any failure the request is marked aborted, its connection closed and its
                ' pending entry removed. Result Nothing then completes it and fires the callback
                ' before the exception is rethrown to the caller.
                _aborted = True

                channel.Close()
                connection.Close()

                SyncLock client._syncObject
                    client._rpcPendingRequests.Remove(_identifier)
                    Result = Nothing
                End SyncLock

                Throw
            End Try
        End Sub

        Public ReadOnly Property AsyncState As Object Implements IRPCRequest.AsyncState
            Get
                Return _asyncState
            End Get
        End Property

        Public ReadOnly Property AsyncWaitHandle As WaitHandle Implements IRPCRequest.AsyncWaitHandle
            Get
                Return Me.AsyncWaitHandle(True)
            End Get
        End Property

        ''' <summary>
        ''' Created on first demand when ensureHandle is True, starting signaled if the request has
        ''' already completed. The Result setter signals it under the same lock, so a waiter never
        ''' misses completion. With ensureHandle False it returns Nothing until someone has created
        ''' it.
        ''' </summary>
        Public ReadOnly Property AsyncWaitHandle(ensureHandle As Boolean) As EventWaitHandle
            Get
                SyncLock _client._syncObject
                    If _asyncWaitHandle Is Nothing Then
                        If ensureHandle Then
                            _asyncWaitHandle = New EventWaitHandle(_isCompleted, EventResetMode.ManualReset)
                        End If
                    End If
                    Return _asyncWaitHandle
                End SyncLock
            End Get
        End Property

        Public ReadOnly Property CompletedSynchronously As Boolean Implements IRPCRequest.CompletedSynchronously
            Get
                Return _completedSynchronously
            End Get
        End Property

        Public ReadOnly Property IsCompleted As Boolean Implements IRPCRequest.IsCompleted
            Get
                Return _isCompleted
            End Get
        End Property

        ''' <summary>
        ''' Closing the per-request connection and removing the pending entry make a later reply
        ''' drop silently. Result Nothing completes the request only if no reply was recorded first.
        ''' </summary>
        Public Sub Abort() Implements IRPCRequest.Abort
            _aborted = True

            SyncLock _client._syncObject
                If _connection IsNot Nothing Then
                    _channel.Abort()
                    _connection.Close()
                    _connection = Nothing
                End If
                _client._rpcPendingRequests.Remove(_identifier)
                Result = Nothing
            End SyncLock
        End Sub

        Public ReadOnly Property Aborted As Boolean Implements IRPCRequest.Aborted
            Get
                Return _aborted
            End Get
        End Property

        ''' <summary>
        ''' First write wins: _isCompleted flips under the lock, and later writes, such as an Abort
        ''' after a reply, leave the stored result alone. The callback runs once, outside the lock.
        ''' </summary>
        Public Property Result As Object
            Get
                Return _result
            End Get
            Set(value As Object)
                Dim completed As Boolean

                SyncLock _client._syncObject
                    completed = _isCompleted
                    _isCompleted = True

                    If Not completed Then
                        _result = value
                        ' The request's own connection served only its publish.
                        _connection?.Abort()
                        _connection = Nothing
                        _asyncWaitHandle?.Set()
                    End If
                End SyncLock

                If Not completed Then
                    _callback?.Invoke(Me)
                End If
            End Set
        End Property

        Dim _asyncState As Object
        Dim _asyncWaitHandle As EventWaitHandle
        Dim _completedSynchronously As Boolean
        Dim _isCompleted As Boolean

        Dim _aborted As Boolean
        Dim _callback As AsyncCallback
        Dim _channel As IModel
        Dim _client As Client
        Dim _connection As IConnection
        Dim _identifier As String
        Dim _result As Object
    End Class

    ''' <summary>
    ''' A named service: it consumes the queue called serviceName on the shared RPC channel, invokes
    ''' the delegate for each request and publishes the result to the request's ReplyTo queue with
    ''' the same CorrelationId.
    ''' </summary>
    Private Class RPCService
        Inherits EventingBasicConsumer
        Implements IDisposable

        Public Sub New(client As Client, serviceName As String, service As Func(Of String, Object, Object))
            Me.New(client, serviceName, DirectCast(service, [Delegate]))
        End Sub

        Protected Sub New(client As Client, serviceName As String, service As [Delegate])
            MyBase.New(client._rpcChannel)

            AddHandler MyBase.Received, AddressOf OnReceived

            _channel = client._rpcChannel
            _client = client
            _queueName = serviceName
            SetService(service)

            ' The queue is non-durable, non-exclusive and not auto-deleted, so several processes
            ' can consume the same service name.
            _channel.QueueDeclare(serviceName, False, False, False, Nothing)
            ' A prefetch of one with manual acknowledgement gives this consumer one unacknowledged
            ' request at a time, spreading work across the consumers of the same queue.
            _channel.BasicQos(0, 1, False)
            _consumerTag = _channel.BasicConsume(serviceName, False, Me)
        End Sub

        ''' <summary>
        ''' Only cancels the consumer; the named queue stays declared.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            RemoveHandler MyBase.Received, AddressOf OnReceived

            _channel.BasicCancel(_consumerTag)
        End Sub

        ''' <summary>
        ''' A thrown exception becomes the reply value, and the Finally publishes and then
        ''' acknowledges, so the caller gets a reply whether the service returns or throws.
        ''' </summary>
        Protected Overridable Sub OnReceived(sender As Object, e As BasicDeliverEventArgs)
            Dim properties = _channel.CreateBasicProperties()
            Dim result As Object = Nothing

            properties.CorrelationId = e.BasicProperties.CorrelationId
            Try
                result = _service.Invoke(_queueName, ConvertFromMessageBody(e.Body.ToArray(), e.BasicProperties.Type))
            Catch ex As Exception
                result = ex
            Finally
                _channel.BasicPublish("", e.BasicProperties.ReplyTo, properties, ConvertToMessageBody(result, properties))
                _channel.BasicAck(e.DeliveryTag, False)
            End Try
        End Sub

        Protected Overridable Sub SetService(service As [Delegate])
            _service = TryCast(service, Func(Of String, Object, Object))
        End Sub

        Protected ReadOnly _channel As IModel
        Protected ReadOnly _client As Client
        Protected ReadOnly _queueName As String
        Private _consumerTag As String
        Private _service As Func(Of String, Object, Object)
    End Class

    ''' <summary>
    ''' Typed service that checks the argument's Type header against TArg before invoking the
    ''' delegate.
    ''' </summary>
    Private Class RPCService(Of TArg, TResult)
        Inherits RPCService

        Public Sub New(client As Client, serviceName As String, service As Func(Of String, TArg, TResult))
            MyBase.New(client, serviceName, DirectCast(service, [Delegate]))
        End Sub

        ''' <summary>
        ''' Without a Type header the body is decoded as TArg; with one, the named type must be
        ''' assignable to TArg, or the thrown ArgumentException is sent back like any service error.
        ''' Thrown exceptions carry a stack trace, so RPC and EndRPC rethrow them wrapped in
        ''' RPCRequestException. Errors while replying or acknowledging are swallowed so nothing
        ''' escapes onto the consumer thread.
        ''' </summary>
        Protected Overrides Sub OnReceived(sender As Object, e As BasicDeliverEventArgs)
            Dim properties = _channel.CreateBasicProperties()
            Dim argType = e.BasicProperties.Type

            properties.CorrelationId = e.BasicProperties.CorrelationId
            Try
                If String.IsNullOrEmpty(argType) Then
                    _channel.BasicPublish("", e.BasicProperties.ReplyTo, properties,
                                          ConvertToMessageBody(_service.Invoke(_queueName, CType(ConvertFromMessageBody(e.Body.ToArray(), AssemblyQualifiedName(GetType(TArg))), TArg)), properties))
                Else
                    Dim resolvedType = Type.GetType(argType, False)
                    If resolvedType IsNot Nothing AndAlso GetType(TArg).IsAssignableFrom(resolvedType) Then
                        _channel.BasicPublish("", e.BasicProperties.ReplyTo, properties,
                                              ConvertToMessageBody(_service.Invoke(_queueName, CType(ConvertFromMessageBody(e.Body.ToArray(), argType), TArg)), properties))
                    Else
                        Throw New ArgumentException($"Unexpected argument-type ('{argType}')")
                    End If
                End If
            Catch ex As Exception
                Try
                    _channel.BasicPublish("", e.BasicProperties.ReplyTo, properties, ConvertToMessageBody(ex, properties))
                Catch
                    ' ignore
                End Try
            Finally
                Try
                    _channel.BasicAck(e.DeliveryTag, False)
                Catch
                    ' ignore
                End Try
            End Try
        End Sub

        Protected Overrides Sub SetService(service As [Delegate])
            _service = TryCast(service, Func(Of String, TArg, TResult))
        End Sub

        Dim _service As Func(Of String, TArg, TResult)
    End Class

    Private _rpcChannel As IModel
    Private _rpcConnection As IConnection
    ''' <summary>
    ''' Requests awaiting a reply, keyed by correlation id; an entry leaves on reply or abort.
    ''' </summary>
    Private _rpcPendingRequests As New Dictionary(Of String, RPCRequest)()
    Private _rpcReplyQueueName As String
    Private _rpcReplyConsumer As EventingBasicConsumer
    Private _rpcReplyConsumerTag As String
    ''' <summary>
    ''' Keyed by service name, so a client holds at most one service per name.
    ''' </summary>
    Private _rpcServices As New Dictionary(Of String, RPCService)()

    ''' <summary>
    ''' A name already registered keeps its first delegate, and the new one is ignored. The RPC
    ''' connection opened here is shared with outgoing requests and the reply queue.
    ''' </summary>
    Public Sub AddRPCService(serviceName As String, service As Func(Of String, Object, Object))
        Dim rpcService As RPCService = Nothing

        SyncLock _syncObject
            If Not _rpcServices.TryGetValue(serviceName, rpcService) Then
                If _rpcConnection Is Nothing Then
                    _rpcConnection = _connectionFactory.CreateConnection()
                    _rpcChannel = _rpcConnection.CreateModel()
                End If

                _rpcServices(serviceName) = New RPCService(Me, serviceName, service)
            End If
        End SyncLock
    End Sub

    Public Sub AddRPCService(Of TArg, TResult)(serviceName As String, service As Func(Of String, TArg, TResult))
        Dim rpcService As RPCService = Nothing

        SyncLock _syncObject
            If Not _rpcServices.TryGetValue(serviceName, rpcService) Then
                If _rpcConnection Is Nothing Then
                    _rpcConnection = _connectionFactory.CreateConnection()
                    _rpcChannel = _rpcConnection.CreateModel()
                End If

                _rpcServices(serviceName) = New RPCService(Of TArg, TResult)(Me, serviceName, service)
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Unknown names are ignored; a known service has its consumer cancelled before its entry is
    ''' dropped.
    ''' </summary>
    Public Sub RemoveRPCService(serviceName As String)
        Dim service As RPCService = Nothing

        SyncLock _syncObject
            If _rpcServices.TryGetValue(serviceName, service) Then
                service.Dispose()
                _rpcServices.Remove(serviceName)
            End If
        End SyncLock
    End Sub
#End Region

    ''' <summary>
    ''' The one lock used by the client and its nested classes for connections, registries, pending
    ''' requests and request completion.
    ''' </summary>
    Private ReadOnly _syncObject As New Object()
End Class
