Namespace Communication
  Partial Public Class PatWinServiceWCFClientMT
    ''' <summary>
    ''' Tracks which thread uses which connection and channel, and the request id of each call.
    ''' Nested calls push onto stacks and Remove pops one level; the last level drops every entry of
    ''' the connection. Add, Remove, GetRequestId and GetCurrentThreads lock
    ''' _connectionThreadCollection; the Contains and TryGetValue members read under the same lock.
    ''' </summary>
    Private Class ObjectRelationCollection
      ''' <summary>
      ''' Reverse map from channel to connection, filled only when the connection's InnerChannel was
      ''' not Nothing at its first Add; the channel overloads of TryGetValue and TryGetThread
      ''' resolve a channel through it.
      ''' </summary>
      Private _channelConnectionCollection As New Dictionary(Of ServiceModel.IClientChannel, PatWinServiceWCFClient)
      ''' <summary>
      ''' Stores the channel seen at the first Add, possibly Nothing, so Remove deletes the same
      ''' reverse key that Add stored instead of reading InnerChannel again.
      ''' </summary>
      Private _clientChannelCollection As New Dictionary(Of PatWinServiceWCFClient, ServiceModel.IClientChannel)
      ''' <summary>
      ''' The top of each stack is the request id of the innermost call still open on that
      ''' connection.
      ''' </summary>
      Private _connectionRequestIdCollection As New Dictionary(Of PatWinServiceWCFClient, Stack(Of String))
      ''' <summary>
      ''' Besides counting nesting depth, this dictionary is the lock object that guards all five
      ''' dictionaries, so every member locks on it.
      ''' </summary>
      Private _connectionThreadCollection As New Dictionary(Of PatWinServiceWCFClient, Stack(Of Threading.Thread))
      ''' <summary>
      ''' Innermost connection on top; one connection can appear several times when calls nest on
      ''' the same thread.
      ''' </summary>
      Private _threadConnectionCollection As New Dictionary(Of Threading.Thread, Stack(Of PatWinServiceWCFClient))

      ''' <summary>
      ''' Example: Add(c, "A") then Add(c, "B") on one thread gives c a depth of 2, GetRequestId(c)
      ''' returns "B", and the thread's stack holds c twice. A Nothing connection is ignored.
      ''' </summary>
      Public Sub Add(connection As PatWinServiceWCFClient, requestId As String)
        If connection IsNot Nothing Then
          SyncLock _connectionThreadCollection
            Dim channel As ServiceModel.IClientChannel = connection.InnerChannel
            Dim currentThread As Threading.Thread = Threading.Thread.CurrentThread

            ' GetValueCollection creates and stores an empty stack for a new key, so Count = 0
            ' marks a connection that has no open call.
            With GetValueCollection(connection, _connectionThreadCollection)
              ' The channel mapping is recorded only for the first call on a connection.
              If .Count = 0 Then
                If channel IsNot Nothing Then
                  _channelConnectionCollection(channel) = connection
                End If
                _clientChannelCollection(connection) = channel
              End If
              .Push(currentThread)
            End With
            ' requestId may be Nothing; GetRequestId then returns Nothing for this level.
            GetValueCollection(connection, _connectionRequestIdCollection).Push(requestId)
            ' One entry is pushed on each of the three stacks per call, which keeps them at the
            ' same depth so that Remove can pop one level from each.
            GetValueCollection(currentThread, _threadConnectionCollection).Push(connection)
          End SyncLock
        End If
      End Sub

      Public Function ContainsChannel(channel As ServiceModel.IClientChannel) As Boolean
        SyncLock _connectionThreadCollection
          ' The null check comes first because Dictionary lookups throw on a Nothing key.
          Return channel IsNot Nothing AndAlso _channelConnectionCollection.ContainsKey(channel)
        End SyncLock
      End Function

      Public Function ContainsConnection(connection As PatWinServiceWCFClient) As Boolean
        SyncLock _connectionThreadCollection
          ' True while at least one Add on the connection has no matching Remove yet.
          Return connection IsNot Nothing AndAlso _connectionThreadCollection.ContainsKey(connection)
        End SyncLock
      End Function

      Public Function GetRequestId(connection As PatWinServiceWCFClient) As String
        SyncLock _connectionThreadCollection
          Dim result As Stack(Of String) = Nothing
          ' Peek cannot hit an empty stack here, because Remove deletes the key when its last
          ' level goes.
          Return If(connection IsNot Nothing AndAlso _connectionRequestIdCollection.TryGetValue(connection, result),
                    result.Peek,
                    Nothing
          )
        End SyncLock
      End Function

      Public Function GetCurrentThreads() As Threading.Thread()
        SyncLock _connectionThreadCollection
          ' ToArray copies the keys while the lock is held, so callers can use the array after
          ' other threads change the dictionary.
          Return _threadConnectionCollection.Keys.ToArray
        End SyncLock
      End Function

      ''' <summary>
      ''' Called only from Add, under the lock; it never returns Nothing.
      ''' </summary>
      Private Function GetValueCollection(Of TKey, TValue)(key As TKey,
                                                           valueDictionary As Dictionary(Of TKey, Stack(Of TValue))
                                                          ) As Stack(Of TValue)
        Dim result As Stack(Of TValue) = Nothing
        If Not valueDictionary.TryGetValue(key, result) Then
          result = New Stack(Of TValue)
          valueDictionary(key) = result
        End If
        Return result
      End Function

      ''' <summary>
      ''' A Nothing connection, or one with no open call, is ignored.
      ''' </summary>
      Public Sub Remove(connection As PatWinServiceWCFClient)
        If connection IsNot Nothing Then
          SyncLock _connectionThreadCollection
            Dim connectedThreads As Stack(Of Threading.Thread) = Nothing
            If _connectionThreadCollection.TryGetValue(connection, connectedThreads) Then
              ' Read before the removals below, because the outermost branch deletes this entry.
              Dim channel As ServiceModel.IClientChannel = _clientChannelCollection(connection)

              ' One remaining level means this was the outermost call, so every mapping of the
              ' connection goes.
              If connectedThreads.Count = 1 Then
                ' At depth one the remaining thread is the one that made the outermost call.
                Dim lastThread As Threading.Thread = connectedThreads.Pop
                With _threadConnectionCollection(lastThread)
                  .Pop()
                  If .Count = 0 Then
                    ' The thread is dropped once its stack is empty, so it no longer appears in
                    ' GetCurrentThreads.
                    _threadConnectionCollection.Remove(lastThread)
                  End If
                End With
                _connectionThreadCollection.Remove(connection)
                _connectionRequestIdCollection.Remove(connection)
                If channel IsNot Nothing Then
                  _channelConnectionCollection.Remove(channel)
                End If
                _clientChannelCollection.Remove(connection)
              Else
                ' An inner level pops only its own request id and the thread of the innermost
                ' call, then that thread's innermost connection. The channel maps stay until the
                ' outermost call ends.
                _connectionRequestIdCollection(connection).Pop()
                _threadConnectionCollection(connectedThreads.Pop).Pop()
              End If
            End If
          End SyncLock
        End If
      End Sub

      ''' <summary>
      ''' A connection is looked up directly, while a channel is first mapped to its connection and
      ''' then to the thread of that connection's innermost call.
      ''' </summary>
      Public Function TryGetThread(key As Object,
                                     ByRef value As Threading.Thread) As Boolean
        ' Accepts a connection or a channel; any other sender yields False.
        If TypeOf key Is PatWinServiceWCFClient Then
          Return TryGetValue(CType(key, PatWinServiceWCFClient), value)
        ElseIf TypeOf key Is ServiceModel.IClientChannel Then
          Return TryGetValue(CType(key, ServiceModel.IClientChannel), value)
        Else
          Return False
        End If
      End Function

      Public Function TryGetValue(key As ServiceModel.IClientChannel,
                                  ByRef value As PatWinServiceWCFClient) As Boolean
        SyncLock _connectionThreadCollection
          Return key IsNot Nothing AndAlso _channelConnectionCollection.TryGetValue(key, value)
        End SyncLock
      End Function

      Public Function TryGetValue(key As ServiceModel.IClientChannel,
                                    ByRef value As Threading.Thread) As Boolean
        ' Example: channel ch recorded for connection c, with calls open on threads T1 then T2,
        ' gives T2.
        Dim internalConnection As PatWinServiceWCFClient = Nothing

        ' AndAlso stops at an unknown channel, so the second lookup is skipped and False is
        ' returned.
        Return TryGetValue(key, internalConnection) AndAlso TryGetValue(internalConnection, value)
      End Function

      Public Function TryGetValue(key As PatWinServiceWCFClient,
                                  ByRef value As Threading.Thread) As Boolean
        Return TryPeek(_connectionThreadCollection, key, value)
      End Function

      Public Function TryGetValue(key As Threading.Thread,
                                  ByRef value As PatWinServiceWCFClient) As Boolean
        ' Gives the connection of the thread's innermost open call.
        Return TryPeek(_threadConnectionCollection, key, value)
      End Function

      ''' <summary>
      ''' Gives the top of the key's stack, that is the entry of the innermost call (for a
      ''' connection, the thread of its innermost call).
      ''' </summary>
      Private Function TryPeek(Of TKey, TValue)(collection As Dictionary(Of TKey, Stack(Of TValue)), key As TKey,
                                                ByRef value As TValue) As Boolean
        ' Takes the shared lock itself, so callers need not hold it, and reentry from a caller
        ' that already holds it is allowed by SyncLock.
        SyncLock _connectionThreadCollection
          Dim result As Stack(Of TValue) = Nothing
          If key IsNot Nothing AndAlso collection.TryGetValue(key, result) Then
            ' Stacks kept in the dictionaries are never empty, so Peek does not throw.
            value = result.Peek
            Return True
          Else
            Return False
          End If
        End SyncLock
      End Function
    End Class
  End Class
End Namespace
