' Runs delegates on their own named threads, either fire-and-forget through the Start overloads or
' awaitable through the RunAsync overloads. Every awaitable overload packs its delegate and
' arguments into a ThreadArguments record and funnels into RunAsyncCore. RunAsyncCore starts a
' worker on RunTaskThread and awaits the record's completion source. RunTaskThread invokes the
' delegate by reflection, stores its return value in the record and settles the completion source,
' and the typed RunAsync reads that value back after the await. A cancellation token is wired to
' TryAbort, so canceling aborts the worker thread while the await is pending.
Imports System.Security
Imports System.Threading
Imports System.Threading.Tasks
Imports MELVANIA.Diagnostics.Logging

Public Class Thread


#Region "(TASK) Variables"
    ''' <summary>
    ''' Carries one call across the thread boundary. The worker writes Result and then completes
    ''' CompletionSource, and the caller reads Result only after awaiting that task, so completion
    ''' orders the write before the read. The Boolean of the completion source is not read by any
    ''' shown caller; it only marks whether the run finished normally.
    ''' </summary>
    Private Class ThreadArguments
        Friend Action As [Delegate]
        Friend Arguments As Object()
        Friend Result As Object
        Friend ReadOnly CompletionSource As TaskCompletionSource(Of Boolean)

        ''' <summary>
        ''' Because args is a ParamArray, New ThreadArguments(func) gives an empty Arguments array,
        ''' which DynamicInvoke accepts for a delegate with no parameters.
        ''' </summary>
        Friend Sub New(ByVal callback As [Delegate], ByVal ParamArray args As Object())

            Me.Action = callback
            Me.Arguments = args
            Me.CompletionSource = New TaskCompletionSource(Of Boolean)
        End Sub
    End Class
#End Region


#Region "(TASK) Methods"
    ''' <summary>
    ''' Entry point of every RunAsyncCore worker; state is the ThreadArguments given to Start. Each
    ''' outcome settles the completion source through a Try method, so only the first settlement
    ''' counts and later attempts are ignored.
    ''' </summary>
    Private Shared Sub RunTaskThread(ByVal state As Object)

        Dim args As ThreadArguments = DirectCast(state, ThreadArguments)

        Try
            ' DynamicInvoke checks argument count and types only at run time. A mismatch throws
            ' before the delegate runs, lands in the general catch below and faults the task. For
            ' an Action, the stored Result is Nothing.
            args.Result = args.Action.DynamicInvoke(args.Arguments)
            args.CompletionSource.TrySetResult(True)

        Catch ex As System.Reflection.TargetInvocationException
            ' Exceptions thrown inside the delegate arrive wrapped by reflection. Unwrapping them
            ' lets the awaiting caller see the original exception type.
            args.CompletionSource.TrySetException(If(ex.InnerException, ex))


        Catch ex As ThreadAbortException
            ' An abort, such as the one CancelThread issues, ends up here. The task becomes
            ' canceled when this check returns True. Otherwise it completes with False, and Result
            ' keeps whatever it held before, normally Nothing.
            If CancellationTokenExtensions.ThrowIfCancellationRequested Then

                args.CompletionSource.TrySetCanceled()
            Else
                args.CompletionSource.TrySetResult(False)
            End If

        Catch ex As Exception
            args.CompletionSource.TrySetException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cancellation callback registered in RunAsyncCore. target is the worker thread supplied as
    ''' the registration state, and the Boolean from TryAbort is discarded.
    ''' </summary>
    Private Shared Sub CancelThread(ByVal target As System.Threading.Thread)
        TryAbort(target)
    End Sub

    ''' <summary>
    ''' Returns True when there was nothing to abort or Abort returned normally. Returns False only
    ''' when Abort threw one of the two caught exceptions; both are logged, the security one at
    ''' warning level. For a Nothing thread the comparison yields Nothing rather than True, so it
    ''' falls through to the final Return True, just like a thread that has finished or not yet
    ''' started.
    ''' </summary>
    Public Shared Function TryAbort(ByVal thread As System.Threading.Thread) As Boolean

        If thread?.IsAlive = True Then

            Try
                thread.Abort()
                Return True

            Catch ex As ThreadStateException
                Logger.Log(ex)

            Catch ex As SecurityException
                Logger.Log(ex, LogLevel.Warning)
            End Try

            Return False
        End If

        Return True
    End Function
#End Region


#Region "Shared"
    ''' <summary>
    ''' Fire-and-forget: the thread is started and not kept, so the caller cannot join or cancel it.
    ''' Exceptions from action are not caught here, unlike in RunTaskThread. The argument travels
    ''' boxed through Thread.Start(Object) and is cast back to TArg on the worker.
    ''' </summary>
    Public Shared Sub Start(Of TArg)(ByVal action As Action(Of TArg), ByVal arg As TArg, ByVal threadName As String)

        Dim threadStart As Action(Of Object) = Sub(threadArg As Object) action.Invoke(DirectCast(threadArg, TArg))
        Dim worker As New System.Threading.Thread(Sub(threadArg) threadStart.Invoke(threadArg)) With {
            .Name = threadName
        }
        worker.Start(arg)
    End Sub

    ''' <summary>
    ''' The multi-argument overloads pack their arguments into an Object array in parameter order
    ''' and unpack them by index on the worker. ElementAtOrDefault yields Nothing for a missing
    ''' index instead of throwing. For example, arg1 = 5 and arg2 = "x" travel as {5, "x"} and come
    ''' back as 5 and "x".
    ''' </summary>
    Public Shared Sub Start(Of TArg1, TArg2)(ByVal action As Action(Of TArg1, TArg2), ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal threadName As String)

        Dim threadStart As Action(Of Object) = Sub(threadArg As Object)
                                                   Dim values As IEnumerable(Of Object) = DirectCast(threadArg, IEnumerable(Of Object))
                                                   action.Invoke(DirectCast(values.ElementAtOrDefault(0), TArg1),
                                                                 DirectCast(values.ElementAtOrDefault(1), TArg2))
                                               End Sub
        Dim worker As New System.Threading.Thread(Sub(threadArg) threadStart.Invoke(threadArg)) With {
            .Name = threadName
        }
        ' The array's length and order must match the indices read in threadStart above; the
        ' three-, four- and five-argument overloads follow the same pattern.
        worker.Start(New Object() {arg1, arg2})
    End Sub

    Public Shared Sub Start(Of TArg1, TArg2, TArg3)(ByVal action As Action(Of TArg1, TArg2, TArg3), ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, ByVal threadName As String)

        Dim threadStart As Action(Of Object) = Sub(threadArg As Object)
                                                   Dim values As IEnumerable(Of Object) = DirectCast(threadArg, IEnumerable(Of Object))
                                                   action.Invoke(DirectCast(values.ElementAtOrDefault(0), TArg1),
                                                                 DirectCast(values.ElementAtOrDefault(1), TArg2),
                                                                 DirectCast(values.ElementAtOrDefault(2), TArg3))
                                               End Sub
        Dim worker As New System.Threading.Thread(Sub(threadArg) threadStart.Invoke(threadArg)) With {
            .Name = threadName
        }
        worker.Start(New Object() {arg1, arg2, arg3})
    End Sub

    Public Shared Sub Start(Of TArg1, TArg2, TArg3, TArg4)(ByVal action As Action(Of TArg1, TArg2, TArg3, TArg4),
                                                           ByVal arg1 As TArg1,
                                                           ByVal arg2 As TArg2,
                                                           ByVal arg3 As TArg3,
                                                           ByVal arg4 As TArg4,
                                                           ByVal threadName As String)

        Dim threadStart As Action(Of Object) = Sub(threadArg As Object)
                                                   Dim values As IEnumerable(Of Object) = DirectCast(threadArg, IEnumerable(Of Object))
                                                   action.Invoke(DirectCast(values.ElementAtOrDefault(0), TArg1),
                                                                 DirectCast(values.ElementAtOrDefault(1), TArg2),
                                                                 DirectCast(values.ElementAtOrDefault(2), TArg3),
                                                                 DirectCast(values.ElementAtOrDefault(3), TArg4))
                                               End Sub
        Dim worker As New System.Threading.Thread(Sub(threadArg) threadStart.Invoke(threadArg)) With {
            .Name = threadName
        }
        worker.Start(New Object() {arg1, arg2, arg3, arg4})
    End Sub

    Public Shared Sub Start(Of TArg1, TArg2, TArg3, TArg4, TArg5)(ByVal action As Action(Of TArg1, TArg2, TArg3, TArg4, TArg5),
                                                                  ByVal arg1 As TArg1,
                                                                  ByVal arg2 As TArg2,
                                                                  ByVal arg3 As TArg3,
                                                                  ByVal arg4 As TArg4,
                                                                  ByVal arg5 As TArg5,
                                                                  ByVal threadName As String)

        Dim threadStart As Action(Of Object) = Sub(threadArg As Object)
                                                   Dim values As IEnumerable(Of Object) = DirectCast(threadArg, IEnumerable(Of Object))
                                                   action.Invoke(DirectCast(values.ElementAtOrDefault(0), TArg1),
                                                                 DirectCast(values.ElementAtOrDefault(1), TArg2),
                                                                 DirectCast(values.ElementAtOrDefault(2), TArg3),
                                                                 DirectCast(values.ElementAtOrDefault(3), TArg4),
                                                                 DirectCast(values.ElementAtOrDefault(4), TArg5))
                                               End Sub
        Dim worker As New System.Threading.Thread(Sub(threadArg) threadStart.Invoke(threadArg)) With {
            .Name = threadName
        }
        worker.Start(New Object() {arg1, arg2, arg3, arg4, arg5})
    End Sub
#End Region



#Region "Functions"
    ''' <summary>
    ''' These overloads accept any delegate, so only the run-time call in RunTaskThread checks that
    ''' it takes the supplied arguments. The conversion in the private RunAsync(Of TResult) checks
    ''' that its return value fits TResult.
    ''' </summary>
    Public Shared Async Function RunAsync(Of T, TResult)(ByVal func As [Delegate],
                                                         ByVal arg As T,
                                                         ByVal ct As CancellationToken) As Task(Of TResult)

        Return Await RunAsync(Of TResult)(New ThreadArguments(func, arg), ct)
    End Function

    Public Shared Async Function RunAsync(Of T1, T2, TResult)(ByVal func As [Delegate],
                                                              ByVal arg1 As T1,
                                                              ByVal arg2 As T2,
                                                              ByVal ct As CancellationToken) As Task(Of TResult)

        Return Await RunAsync(Of TResult)(New ThreadArguments(func, arg1, arg2), ct)
    End Function

    Public Shared Async Function RunAsync(Of T1, T2, T3, TResult)(ByVal func As [Delegate],
                                                                  ByVal arg1 As T1,
                                                                  ByVal arg2 As T2,
                                                                  ByVal arg3 As T3,
                                                                  ByVal ct As CancellationToken) As Task(Of TResult)

        Return Await RunAsync(Of TResult)(New ThreadArguments(func, arg1, arg2, arg3), ct)
    End Function

    ''' <summary>
    ''' These overloads fix the delegate's signature at compile time, but they take the same path
    ''' through ThreadArguments and DynamicInvoke as the untyped ones above.
    ''' </summary>
    Public Shared Async Function RunAsync(Of TResult)(ByVal func As Func(Of TResult),
                                                      ByVal ct As CancellationToken) As Task(Of TResult)
        Return Await RunAsync(Of TResult)(New ThreadArguments(func), ct)
    End Function

    Public Shared Async Function RunAsync(Of T, TResult)(ByVal func As Func(Of T, TResult),
                                                         ByVal arg1 As T,
                                                         ByVal ct As CancellationToken) As Task(Of TResult)

        Return Await RunAsync(Of TResult)(New ThreadArguments(func, arg1), ct)
    End Function

    Public Shared Async Function RunAsync(Of T1, T2, TResult)(ByVal func As Func(Of T1, T2, TResult),
                                                              ByVal arg1 As T1,
                                                              ByVal arg2 As T2,
                                                              ByVal ct As CancellationToken) As Task(Of TResult)

        Return Await RunAsync(Of TResult)(New ThreadArguments(func, arg1, arg2), ct)
    End Function

    Public Shared Async Function RunAsync(Of T1, T2, T3, TResult)(ByVal func As Func(Of T1, T2, T3, TResult),
                                                                  ByVal arg1 As T1,
                                                                  ByVal arg2 As T2,
                                                                  ByVal arg3 As T3,
                                                                  ByVal ct As CancellationToken) As Task(Of TResult)

        Return Await RunAsync(Of TResult)(New ThreadArguments(func, arg1, arg2, arg3), ct)
    End Function

    ''' <summary>
    ''' Awaits the run, then converts the stored result. If the worker was aborted without the task
    ''' being canceled, Result is still Nothing and CType yields the default of TResult: 0 for
    ''' Integer, Nothing for a reference type. A canceled or faulted task throws from the Await, so
    ''' the conversion is skipped.
    ''' </summary>
    Private Shared Async Function RunAsync(Of TResult)(ByVal args As ThreadArguments,
                                                       ByVal ct As CancellationToken) As Task(Of TResult)

        Await RunAsync(args, ct)
        Return CType(args.Result, TResult)
    End Function

    ''' <summary>
    ''' Untyped counterpart used by the Sub overloads; it never looks at Result and only forwards to
    ''' RunAsyncCore.
    ''' </summary>
    Private Shared Async Function RunAsync(ByVal args As ThreadArguments, ByVal ct As CancellationToken) As Task

        Await RunAsyncCore(args, ct)
    End Function

    Private Shared Async Function RunAsyncCore(ByVal args As ThreadArguments, ByVal ct As CancellationToken) As Task

        ' Every awaitable call gets its own new thread rather than a pool thread, and all of them
        ' share this one name.
        Dim worker As New System.Threading.Thread(AddressOf RunTaskThread) With {
            .Name = $"{NameOf(Thread)}.{NameOf(RunAsyncCore)}"
        }

        ' The registration is made before Start. It is disposed when the Using block exits,
        ' whether the await succeeds or throws, so a cancellation requested after completion no
        ' longer reaches the thread. If ct is already canceled, the callback runs at once inside
        ' Register, while the worker is not yet alive. TryAbort then does nothing, and the worker
        ' still starts.
        Using ct.Register(AddressOf CancelThread, worker)

            worker.Start(args)
            ' Resumes once RunTaskThread settles the completion source. A faulted or canceled task
            ' rethrows its exception here, after which the registration is disposed.
            Await args.CompletionSource.Task
        End Using
    End Function
#End Region


#Region "Sub / No return type"
    ''' <summary>
    ''' These mirror the Function overloads but go straight to the untyped RunAsync. Any value the
    ''' delegate returns is stored in Result and never read.
    ''' </summary>
    Public Shared Async Function RunAsync(Of T)(ByVal action As [Delegate],
                                                ByVal arg1 As T,
                                                ByVal ct As CancellationToken) As Task

        Await RunAsync(New ThreadArguments(action, arg1), ct)
    End Function


    Public Shared Async Function RunAsync(Of T1, T2)(ByVal action As [Delegate],
                                                     ByVal arg1 As T1,
                                                     ByVal arg2 As T2,
                                                     ByVal ct As CancellationToken) As Task

        Await RunAsync(New ThreadArguments(action, arg1, arg2), ct)
    End Function


    Public Shared Async Function RunAsync(Of T1, T2, T3)(ByVal action As [Delegate],
                                                         ByVal arg1 As T1,
                                                         ByVal arg2 As T2,
                                                         ByVal arg3 As T3,
                                                         ByVal ct As CancellationToken) As Task

        Await RunAsync(New ThreadArguments(action, arg1, arg2, arg3), ct)
    End Function


    Public Shared Async Function RunAsync(Of T1, T2, T3, T4)(ByVal action As [Delegate],
                                                             ByVal arg1 As T1,
                                                             ByVal arg2 As T2,
                                                             ByVal arg3 As T3,
                                                             ByVal arg4 As T4,
                                                             ByVal ct As CancellationToken) As Task

        Await RunAsync(New ThreadArguments(action, arg1, arg2, arg3, arg4), ct)
    End Function

    ''' <summary>
    ''' A parameterless Action produces an empty argument array, matching its zero parameters at the
    ''' DynamicInvoke call.
    ''' </summary>
    Public Shared Async Function RunAsync(ByVal action As Action,
                                          ByVal ct As CancellationToken) As Task

        Await RunAsync(New ThreadArguments(action), ct)
    End Function

    ''' <summary>
    ''' Unlike the [Delegate] versions above, these bind each argument type to the Action at compile
    ''' time, so a count or type mismatch cannot reach DynamicInvoke.
    ''' </summary>
    Public Shared Async Function RunAsync(Of T)(ByVal action As Action(Of T),
                                                ByVal arg1 As T,
                                                ByVal ct As CancellationToken) As Task

        Await RunAsync(New ThreadArguments(action, arg1), ct)
    End Function


    Public Shared Async Function RunAsync(Of T1, T2)(ByVal action As Action(Of T1, T2),
                                                     ByVal arg1 As T1,
                                                     ByVal arg2 As T2,
                                                     ByVal ct As CancellationToken) As Task

        Await RunAsync(New ThreadArguments(action, arg1, arg2), ct)
    End Function


    Public Shared Async Function RunAsync(Of T1, T2, T3)(ByVal action As Action(Of T1, T2, T3),
                                                         ByVal arg1 As T1,
                                                         ByVal arg2 As T2,
                                                         ByVal arg3 As T3,
                                                         ByVal ct As CancellationToken) As Task

        Await RunAsync(New ThreadArguments(action, arg1, arg2, arg3), ct)
    End Function
#End Region


End Class
