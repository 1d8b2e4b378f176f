''' <summary>
''' Queues Task-returning delegates with typed arguments on System.Threading.ThreadPool. The
''' QueueUserWorkItem overloads start the work and return at once. Some of them hand back a
''' ManualResetEventSlim that is set as soon as the delegate returns its Task. The Task itself is
''' not awaited. Every AwaitQueueUserWorkItem overload adapts its arguments into a token-taking
''' lambda and funnels into the single-token overload at 217. That overload blocks the calling
''' thread until the awaited Task completes.
''' </summary>
Public NotInheritable Class ThreadPool
   Public Shared Sub QueueUserWorkItem(ByVal func As Func(Of Task))
      System.Threading.ThreadPool.QueueUserWorkItem(Sub() func.Invoke())
   End Sub

   Public Shared Sub QueueUserWorkItem(Of T)(ByVal func As Func(Of T, Task), ByVal arg As T)
      System.Threading.ThreadPool.QueueUserWorkItem(Sub() func.Invoke(arg))
   End Sub

   Public Shared Function QueueUserWorkItem(Of T)(ByVal func As Func(Of T, System.Threading.CancellationToken, Task), ByVal arg As T, ByVal cancellationToken As System.Threading.CancellationToken) As System.Threading.ManualResetEventSlim
      ' The event is not disposed here. Ownership passes to the caller along with the return
      ' value.
      Dim resetEvent As System.Threading.ManualResetEventSlim = New System.Threading.ManualResetEventSlim
      Return QueueUserWorkItem(func, arg, resetEvent, cancellationToken)
   End Function

   Public Shared Function QueueUserWorkItem(Of T)(ByVal func As Func(Of T, System.Threading.CancellationToken, Task), ByVal arg As T, ByVal resetEvent As System.Threading.ManualResetEventSlim, ByVal cancellationToken As System.Threading.CancellationToken) As System.Threading.ManualResetEventSlim
      ' The check runs before queuing, so no work is started when the event is missing.
      If resetEvent Is Nothing Then Throw New ArgumentNullException(NameOf(resetEvent))
      System.Threading.ThreadPool.QueueUserWorkItem(
            Sub()
               Try
                  ' The returned Task is not awaited, so the Finally sets the event when the
                  ' synchronous part of func ends. This includes the case where func throws before
                  ' returning a Task; that exception then continues on the pool thread.
                  func.Invoke(arg, cancellationToken)
               Finally
                  resetEvent.Set()
               End Try
            End Sub)
      Return resetEvent
   End Function

   Public Shared Function AwaitQueueUserWorkItem(Of TResult)(ByVal func As Func(Of Task(Of TResult))) As TResult
      ' The adapter ignores its token, and passing None means the wait at 231 can never be
      ' cancelled.
      Return AwaitQueueUserWorkItem(Function(cancellationToken As System.Threading.CancellationToken) func.Invoke, System.Threading.CancellationToken.None)
   End Function

   Public Shared Function AwaitQueueUserWorkItem(Of TResult)(ByVal func As Func(Of System.Threading.CancellationToken, Task(Of TResult)), ByVal cancellationToken As System.Threading.CancellationToken) As TResult
      Dim resetEvent As System.Threading.ManualResetEventSlim = New System.Threading.ManualResetEventSlim
      Dim result As TResult = Nothing
      Dim failure As System.Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
      System.Threading.ThreadPool.QueueUserWorkItem(
         Async Sub()
            Try
               result = Await func.Invoke(cancellationToken)
            Catch ex As Exception
               ' Capture keeps the original stack trace so that the rethrow at 232 reports where
               ' func failed.
               failure = System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
            Finally
               resetEvent.Set()
            End Try
         End Sub)
      ' If the token is cancelled first, Wait throws OperationCanceledException while func keeps
      ' running, and its result is discarded. For example, cancelling after 2 s on a 10 s func
      ' returns control after 2 s.
      resetEvent.Wait(cancellationToken)
      If failure IsNot Nothing Then failure.Throw()
      ' This point is reached only without a captured failure, so result holds the awaited value.
      Return result
   End Function

   Public Shared Function AwaitQueueUserWorkItem(Of T, TResult)(ByVal func As Func(Of T, Task(Of TResult)), ByVal arg As T) As TResult
      Return AwaitQueueUserWorkItem(Function(arg1 As T, cancellationToken As System.Threading.CancellationToken) func.Invoke(arg1), arg, System.Threading.CancellationToken.None)
   End Function

   Public Shared Function AwaitQueueUserWorkItem(Of T, TResult)(ByVal func As Func(Of T, System.Threading.CancellationToken, Task(Of TResult)), ByVal arg As T, ByVal cancellationToken As System.Threading.CancellationToken) As TResult
      ' Same blocking, cancellation and failure rules as the single-token overload above.
      Return AwaitQueueUserWorkItem(Function(ct As System.Threading.CancellationToken) func.Invoke(arg, ct), cancellationToken)
   End Function

   Public Shared Function AwaitQueueUserWorkItem(Of TArg1, TArg2, TResult)(ByVal func As Func(Of TArg1, TArg2, Task(Of TResult)), ByVal arg1 As TArg1, ByVal arg2 As TArg2) As TResult
      ' This overload adapts through the overload at 249, which in turn reaches 217.
      Return AwaitQueueUserWorkItem(Function(first As TArg1, second As TArg2, cancellationToken As System.Threading.CancellationToken) func.Invoke(first, second), arg1, arg2, System.Threading.CancellationToken.None)
   End Function

   Public Shared Function AwaitQueueUserWorkItem(Of TArg1, TArg2, TResult)(ByVal func As Func(Of TArg1, TArg2, System.Threading.CancellationToken, Task(Of TResult)), ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal cancellationToken As System.Threading.CancellationToken) As TResult
      Return AwaitQueueUserWorkItem(Function(ct As System.Threading.CancellationToken) func.Invoke(arg1, arg2, ct), cancellationToken)
   End Function

   Public Shared Sub QueueUserWorkItem(Of T1, T2)(ByVal func As Func(Of T1, T2, System.Threading.CancellationToken, Task), ByVal arg1 As T1, ByVal arg2 As T2, ByVal cancellationToken As System.Threading.CancellationToken)
      ' The Task is dropped, so its completion and faults are not observed here.
      System.Threading.ThreadPool.QueueUserWorkItem(Sub() func(arg1, arg2, cancellationToken))
   End Sub

   Public Shared Sub QueueUserWorkItem(Of T1, T2, T3)(ByVal func As Func(Of T1, T2, T3, System.Threading.CancellationToken, Task), ByVal arg1 As T1, ByVal arg2 As T2, ByVal arg3 As T3, ByVal cancellationToken As System.Threading.CancellationToken)
      System.Threading.ThreadPool.QueueUserWorkItem(Sub() func(arg1, arg2, arg3, cancellationToken))
   End Sub

   Public Shared Sub QueueUserWorkItem(Of T)(ByVal action As Action(Of T), ByVal arg As T)
      System.Threading.ThreadPool.QueueUserWorkItem(Sub() action.Invoke(arg))
   End Sub
End Class
