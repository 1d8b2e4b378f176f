Imports System
Imports System.Runtime.CompilerServices
#If Not MobileClient Then
Imports System.Threading
Imports System.Windows.Threading
#End If

Namespace Threading
  ''' <summary>
  ''' Manages a pool of threads. 
  ''' </summary>
  ''' <remarks></remarks>
  Public Class ThreadPool
#If Not MobileClient Then
    ' Base thread implementation. Each thread executes one operation at a time.
    Private Class Thread
      Private _action As Action
      Private _terminated As Boolean = False
      Private _thread As System.Threading.Thread
      ''' <summary>
      ''' AutoReset so each Set wakes exactly one WaitOne in Run and the signal is used up by that
      ''' wait.
      ''' </summary>
      Private _waitHandle As EventWaitHandle = New EventWaitHandle(False, EventResetMode.AutoReset)

      ' Creates the underlying thread and registers it with the thread pool.
      Public Sub New()
        _thread = New System.Threading.Thread(AddressOf Run)
        ' Background so idle workers blocked in WaitOne do not keep the process alive.
        _thread.IsBackground = True
        ' Execute creates workers while holding _syncObject, which guards the shared _nextIndex
        ' and _threads updated here.
        _thread.Name = "ThreadPool[" & _nextIndex & "]"
        _nextIndex += 1
        ' Registered before Start so the Finally in Run always finds its own entry to remove.
        _threads.Add(_thread, Me)
        _thread.Start()
      End Sub

      ' Return the System.Threading.Thread object
      Public Shared Narrowing Operator CType(value As Thread) As System.Threading.Thread
        ' A Nothing wrapper converts to Nothing rather than throwing.
        Return If(value Is Nothing, Nothing, value._thread)
      End Operator

      ' Execute the given action
      Public Sub [Execute](action As Action)
        ' The action is stored before Set so the woken worker reads it.
        Me._action = action
        Me._waitHandle.Set()
      End Sub

      ' Any exception in Run() would terminate the thread so we need to catch all.
      Private Sub Run()
        ' Any exception from the action ends this worker. Return in the Catch still runs the
        ' Finally, which unregisters it.
        Try
          Do
            '** Wait for work to be assigned
            Me._waitHandle.WaitOne()

            ' Terminate sets this flag before signalling, so a terminated worker exits without
            ' running an action.
            If Me._terminated Then
              '** thread has been terminated
              Exit Do
            End If

            ExecuteCore(Me._action)

            SyncLock ThreadPool._syncObject
              ' Counts every registered thread, busy or idle, including this one. For example,
              ' with ThreadCount 50 and 50 registered, this worker leaves and 49 remain.
              If ThreadPool._threads.Count >= ThreadPool.ThreadCount Then
                ThreadPool._threads.Remove(Me._thread)
                Exit Do
              Else
                ' A worker becomes idle only after its action has returned, so Execute never hands
                ' work to a busy worker.
                ThreadPool._waitingThreads.Add(Me)
              End If
            End SyncLock
          Loop
        Catch ex As Exception
          Return
        Finally
          ' Runs on every exit path. Removing an entry that is already gone is a no-op for both
          ' Dictionary and List.
          SyncLock ThreadPool._syncObject
            ThreadPool._threads.Remove(Me._thread)
            ThreadPool._waitingThreads.Remove(Me)
          End SyncLock
        End Try
      End Sub

      ' Execute the given action.
      Private Sub [ExecuteCore](action As Action)
        ' Cleared before Invoke so the worker holds no reference to the delegate once it is idle.
        Me._action = Nothing
        action.Invoke()
      End Sub

      ' Mark this Thread object as being terminated. The actual thread will exit
      ' the next time it is signaled.
      Public Sub Terminate()
        ' The flag must be set before Set, or the woken worker could miss it and wait again.
        Me._terminated = True
        Me._waitHandle.Set()
      End Sub
    End Class

    Private Shared _nextIndex As Integer = 0
    Private Shared _syncObject As New Object
    ''' <summary>
    ''' Default limit used by the retire check in Run.
    ''' </summary>
    Private Shared _threadCount As Integer = 50
    ''' <summary>
    ''' Every live worker, busy or idle, keyed by its system thread.
    ''' </summary>
    Private Shared _threads As New Dictionary(Of System.Threading.Thread, Thread)
    ''' <summary>
    ''' Idle workers, taken from the end.
    ''' </summary>
    Private Shared _waitingThreads As List(Of Thread) = New List(Of Thread)
#End If

    ''' <summary>
    ''' Execute an operation in a new thread if the caller is not called inside Parallel execution context.
    ''' </summary>
    ''' <param name="action">operation to execute</param>
    ''' <remarks>Run in parallel</remarks>
    Public Overloads Shared Sub [Execute](action As Action)
      '** Keep compatibility
      Call ThreadPool.Execute(action, True)
    End Sub

    ''' <summary>
    ''' Execute an operation in a new thread or add the operation to the parent's Parallel Tasks.
    ''' </summary>
    ''' <param name="action">operation to execute</param>
    ''' <param name="useCurrentParallel">Specify if current parallel should be used or if a completly new task should be created.</param>
    ''' <remarks>Run in parallel</remarks>
    Public Overloads Shared Sub [Execute](action As Action, useCurrentParallel As Boolean)
      ' A Nothing context, or useCurrentParallel False, sends the action to a pooled worker.
      Dim currentParallel = If(useCurrentParallel, Parallel.CurrentParallel, Nothing)
      If currentParallel Is Nothing Then
#If Not MobileClient Then
        Dim worker As Thread
        SyncLock _syncObject
          If _waitingThreads.Count > 0 Then
            ' Taking the last entry avoids shifting the list on removal.
            Dim index = _waitingThreads.Count - 1
            worker = _waitingThreads(index)
            _waitingThreads.RemoveAt(index)
          Else
            ' With no idle worker a new thread is always created; nothing here caps how many run
            ' at once.
            worker = New Thread
          End If
        End SyncLock
        '** Delegate action execution outside of lock to prevent deadlocks.
        worker.Execute(action)
#End If
      Else
        currentParallel.ExecuteParallel(Sub() action.Invoke())
      End If
    End Sub

#If Not MobileClient Then
    ''' <summary>
    ''' Gets or sets the maximum number of idle threads available.
    ''' </summary>
    ''' <value>The number of threads.</value>
    Public Shared Property ThreadCount() As Integer
      Get
        Return ThreadPool._threadCount
      End Get
      Set(value As Integer)
        SyncLock ThreadPool._syncObject
          ' Setting the same value does nothing.
          If Not (value = ThreadPool._threadCount) Then
            ThreadPool._threadCount = value
            While ((ThreadPool._threads.Count > ThreadPool._threadCount) AndAlso (ThreadPool._waitingThreads.Count > 0))
              Dim index = ThreadPool._waitingThreads.Count - 1
              Dim worker = ThreadPool._waitingThreads(index)
              ThreadPool._waitingThreads.RemoveAt(index)
              ' Unregistered under the lock before Terminate, so the loop condition sees the lower
              ' count at once.
              ThreadPool._threads.Remove(CType(worker, System.Threading.Thread))
              worker.Terminate()
            End While
          End If
        End SyncLock
      End Set
    End Property
#End If

    ''' <summary>
    ''' Provides a method to process windows events while waiting for the specified event handle.
    ''' </summary>
    ''' <param name="ewh">The wait handle object to wait for.</param>
    ''' <param name="millisecondsTimeout">The timeout in milliseconds to wait.</param>
    ''' <returns>True if the object signalized the wait handle or false if the timeout has expired.</returns>
    ''' <remarks>This method is useful if an object has beend loaded in a background thread and windows has to be processed to update the ui.</remarks>
    Public Overloads Shared Function WaitOne(ewh As EventWaitHandle, Optional millisecondsTimeout As Integer = -1) As Boolean
      ' Only a foreground, non-pool STA thread pumps dispatcher work while waiting; every other
      ' thread blocks in a plain WaitOne.
      Dim currentThread = System.Threading.Thread.CurrentThread
      If Not currentThread.IsBackground AndAlso
         Not currentThread.IsThreadPoolThread AndAlso
         (currentThread.GetApartmentState = System.Threading.ApartmentState.STA) Then

        ' -1 means wait without limit, as with WaitHandle.WaitOne.
        If millisecondsTimeout = -1 Then
          ' CurrentDispatcher belongs to the calling thread and is created if that thread has
          ' none.
          Dim currentApplication = System.Windows.Threading.Dispatcher.CurrentDispatcher
          Do
            ' Polls in 2 ms slices so queued dispatcher work runs between checks.
            If (ewh.WaitOne(2)) Then
              Return True
            End If
            Try
              ' Invoking an empty delegate at Background priority first drains all higher-priority
              ' queued work, such as input and rendering. Any exception is ignored and the wait
              ' goes on.
              currentApplication.Invoke(Sub()
                                        End Sub, System.Windows.Threading.DispatcherPriority.Background)
            Catch
            End Try
          Loop While True
        Else
          Dim currentApplication = System.Windows.Threading.Dispatcher.CurrentDispatcher
          While millisecondsTimeout > 0
            If (ewh.WaitOne(2)) Then
              Return True
            End If
            Try
              currentApplication.Invoke(Sub()
                                        End Sub, System.Windows.Threading.DispatcherPriority.Background)
            Catch
            End Try
            ' Only the 2 ms slices count against the timeout, not the time spent pumping. For
            ' example, 100 ms allows 50 polls, and the real wait can be longer.
            millisecondsTimeout -= 2
          End While
          ' A timeout of 0, or a negative value other than -1, skips the loop; the handle is then
          ' checked once without waiting.
          Return ewh.WaitOne(0)
        End If
      Else
        '** Return immidiately if separate thread (e.g. is called in from Parallel task
        Return ewh.WaitOne(millisecondsTimeout)
      End If
    End Function

  End Class
End Namespace
