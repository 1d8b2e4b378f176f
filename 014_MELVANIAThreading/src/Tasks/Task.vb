Namespace Tasks
Public Class Task

#Region " Shared "

  Private Const DefaultDelayInterval As Integer = 100

  ''' <summary>
  ''' Uses the shorter of the two, so a wait shorter than one interval sleeps once for its own
  ''' length: 30 ms with an interval of 100 sleeps 30.
  ''' </summary>
  Private Shared Function GetDelayInterval(ByVal milliseconds As Integer, ByVal delayInterval As Integer) As Integer
    If milliseconds < delayInterval Then
      Return milliseconds
    End If

    Return delayInterval
  End Function

#Region " Run Synchronously "

  ''' <summary>
  ''' Runs a Task synchronously, on the current thread.
  ''' </summary>
  Public Shared Sub RunSynchronously(ByVal action As Action)
    Dim mainTask As New System.Threading.Tasks.Task(action, System.Threading.Tasks.TaskCreationOptions.RunContinuationsAsynchronously)
    mainTask.RunSynchronously()
    mainTask.GetAwaiter().GetResult()
  End Sub

  ''' <summary>
  ''' Runs a Task synchronously, on the current thread.
  ''' </summary>
  Public Shared Sub RunSynchronously(Of T)(ByVal action As Action(Of T), ByVal arg As T)
    Dim mainTask As New System.Threading.Tasks.Task(Sub() action(arg), System.Threading.Tasks.TaskCreationOptions.RunContinuationsAsynchronously)
    mainTask.RunSynchronously()
    mainTask.GetAwaiter().GetResult()
  End Sub

#End Region

#Region " Safe Delay "

  ''' <summary>
  ''' Creates a Task that will hold for the specified milliseconds without raising
  ''' an exception when cancellation is requested and return true if it completed.
  ''' </summary>
  ''' <param name="milliseconds">The time in milliseconds to hold.</param>
  ''' <param name="cancellationToken">The CancellationToken that requests the cancel.</param>
  Public Shared Async Function SafeDelay(ByVal milliseconds As Integer, ByVal cancellationToken As System.Threading.CancellationToken) As System.Threading.Tasks.Task(Of Boolean)
    ' With no linked task, only the time or the token can end the wait.
    Return Await SafeDelay(milliseconds, Nothing, DefaultDelayInterval, cancellationToken)
  End Function

  ''' <summary>
  ''' Creates a Task that will hold for the specified milliseconds without raising
  ''' an exception when cancellation is requested and return true if it completed.
  ''' </summary>
  ''' <param name="milliseconds">The time in milliseconds to hold.</param>
  ''' <param name="interval">The time in milliseconds to check for the flow state of the application.</param>
  ''' <param name="cancellationToken">The CancellationToken that requests the cancel.</param>
  Public Shared Async Function SafeDelay(ByVal milliseconds As Integer, ByVal interval As Integer, ByVal cancellationToken As System.Threading.CancellationToken) As System.Threading.Tasks.Task(Of Boolean)
    Return Await SafeDelay(milliseconds, Nothing, interval, cancellationToken)
  End Function

  ''' <summary>
  ''' Creates a Task that will hold for the specified milliseconds without raising
  ''' an exception when cancellation is requested and return true if it completed.
  ''' </summary>
  ''' <param name="milliseconds">The time in milliseconds to hold.</param>
  ''' <param name="linkedTask">The Task linked to this method.</param>
  ''' <param name="cancellationToken">The CancellationToken that requests the cancel.</param>
  Public Shared Async Function SafeDelay(ByVal milliseconds As Integer, ByVal linkedTask As System.Threading.Tasks.Task, ByVal cancellationToken As System.Threading.CancellationToken) As System.Threading.Tasks.Task(Of Boolean)
    Return Await SafeDelay(milliseconds, linkedTask, DefaultDelayInterval, cancellationToken)
  End Function

  ''' <summary>
  ''' Creates a Task that will hold for the specified milliseconds without raising
  ''' an exception when cancellation is requested and return true if it completed.
  ''' </summary>
  ''' <param name="milliseconds">The time in milliseconds to hold.</param>
  ''' <param name="linkedTask">The Task linked to this method.</param>
  ''' <param name="interval">The time in milliseconds to check for the flow state of the application.</param>
  ''' <param name="cancellationToken">The CancellationToken that requests the cancel.</param>
  Public Shared Async Function SafeDelay(ByVal milliseconds As Integer, ByVal linkedTask As System.Threading.Tasks.Task, ByVal interval As Integer, ByVal cancellationToken As System.Threading.CancellationToken) As System.Threading.Tasks.Task(Of Boolean)
    If milliseconds < 0 Then Throw New ArgumentOutOfRangeException("milliseconds")
    ' A zero interval would sleep 0 each time and never advance elapsed.
    If interval <= 0 Then Throw New ArgumentOutOfRangeException("interval")

    ' Returns True at once without sleeping.
    If milliseconds = 0 Then Return True

    Dim elapsed As Integer = 0
    Dim delayInterval As Integer = GetDelayInterval(milliseconds, interval)

    Dim result As Boolean = False
    Do
      ' The token is not passed to Delay, so a sleep is never cut short and cancellation never
      ' throws. It is only seen by the check below.
      Await System.Threading.Tasks.Task.Delay(delayInterval)

      ' The time is counted as the sum of the intervals, not measured. With 250 ms and an interval
      ' of 100 there are three sleeps, and the wait ends with elapsed at 300, up to one interval
      ' past the request.
      elapsed += delayInterval
      result = elapsed >= milliseconds
      ' The result is set before the exit checks, so reaching the time still returns True even if
      ' cancellation or the linked task arrives in the same step. An earlier exit returns False.
      If result OrElse cancellationToken.IsCancellationRequested OrElse (Not linkedTask Is Nothing AndAlso linkedTask.IsCompleted) Then Exit Do
    Loop

    Return result
  End Function

#End Region

#Region " Safe Wait async "

  ''' <summary>
  ''' Creates a Task that will wait for the completation of the specified task without raising
  ''' an exception when cancellation is requested.
  ''' </summary>
  ''' <param name="task">The Task where apply the delay.</param>
  ''' <param name="cancellationToken">The CancellationToken that requests the cancel.</param>
  Public Shared Async Function SafeWaitAsync(ByVal task As System.Threading.Tasks.Task, ByVal cancellationToken As System.Threading.CancellationToken) As System.Threading.Tasks.Task(Of Boolean)
    Return Await SafeWaitAsync(task, DefaultDelayInterval, cancellationToken)
  End Function

  ''' <summary>
  ''' Creates a Task that will wait for the completation of the specified task without raising
  ''' an exception when cancellation is requested.
  ''' </summary>
  ''' <param name="task">The Task where apply the delay.</param>
  ''' <param name="interval">The time in milliseconds to check for the flow state of the application.</param>
  ''' <param name="cancellationToken">The CancellationToken that requests the cancel.</param>
  Public Shared Async Function SafeWaitAsync(ByVal task As System.Threading.Tasks.Task, ByVal interval As Integer, ByVal cancellationToken As System.Threading.CancellationToken) As System.Threading.Tasks.Task(Of Boolean)
    If task Is Nothing Then Throw New ArgumentNullException("task")

    Do
      ' Even a task that is already complete is reported only after the first interval.
      Await System.Threading.Tasks.Task.Delay(interval)
      If task Is Nothing OrElse task.IsCompleted OrElse cancellationToken.IsCancellationRequested Then Exit Do
    Loop

    ' IsCompleted is also true for faulted and cancelled tasks, so those return True. Ending on
    ' the token with the task still running returns False.
    Return task IsNot Nothing AndAlso task.IsCompleted
  End Function

#End Region

#End Region

End Class
End Namespace
