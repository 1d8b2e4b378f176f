Namespace DispatcherExtensions
''' <summary>
''' Class holding extension methods for the dispatcher class
''' </summary>
Public Module DispatcherExtensions
 
   ''' <summary>
   ''' Reference comparison of the dispatcher's thread with the calling thread; dispatcher must not
   ''' be Nothing.
   ''' </summary>
   <Runtime.CompilerServices.Extension>
   Public Function IsCurrentThread(ByVal dispatcher As Windows.Threading.Dispatcher) As Boolean
      Return dispatcher.Thread Is System.Threading.Thread.CurrentThread
   End Function

   <Runtime.CompilerServices.Extension>
   Public Function BeginInvokeIfRequired(ByVal dispatcher As Windows.Threading.Dispatcher, ByVal action As Action) As Windows.Threading.DispatcherOperation
      ' A Nothing dispatcher counts as having access, so the action runs inline on the caller's
      ' thread.
      If If(dispatcher?.CheckAccess(), True) Then
         action.Invoke()
         ' Nothing here means the action has already run synchronously, so there is no operation
         ' to wait on.
         Return Nothing
      Else
         ' Queued asynchronously with no extra arguments; the caller continues before the action
         ' runs.
         Return dispatcher.BeginInvoke(action, Enumerable.Empty(Of Object).ToArray)
      End If
   End Function

   ''' <summary>
   ''' InvokeIfRequired an <paramref name="action"/> on the provided <paramref name="dispatcher"/> if the code execution is needed on another thread.
   ''' This is a useful extension to wrap function calls that need to be executed on the WPF UI thread. This method is similar to Invoke but without the constraint to return a value. 
   ''' </summary>
   ''' <example>  
   ''' This sample shows how to write back to the MainWindow control when receiving data from a network connection. The connection callback is running as a thread and can be either the GUI thread itself or an background thread that should not be allowed to write every data to the connected control. 
   ''' <code>
   ''' Me.Dispatcher.InvokeIfRequired(Sub() Me.MainWindowTextBox.Text = "message received" + Environment.NewLine + Me.MainWindowTextBox.Text)
   ''' </code>
   ''' </example>
   <Runtime.CompilerServices.Extension>
   Public Sub InvokeIfRequired(ByVal dispatcher As Windows.Threading.Dispatcher, ByVal action As Action)
      If If(dispatcher?.CheckAccess(), True) Then
         action.Invoke()
      Else
         ' Blocks until the dispatcher thread has run the action; its exceptions surface here.
         dispatcher.Invoke(action)
      End If
   End Sub

   ''' <exception cref="InvalidOperationException">
   ''' The thread underlying <paramref name="dispatcher"/> has exited.
   ''' </exception>
   ''' <exception cref="TaskCanceledException">
   ''' The operation timed out without executing
   ''' </exception>
   ''' <exception cref="Exception">
   ''' An exception thrown by <paramref name="func"/> is propagated through this method call.
   ''' </exception>
   <Runtime.CompilerServices.Extension>
   Public Function InvokeIfRequired(Of TResult)(ByVal dispatcher As Windows.Threading.Dispatcher, ByVal func As Func(Of TResult)) As TResult
      ' Only the chosen branch is evaluated, so func runs exactly once, either inline or on the
      ' dispatcher.
      Return If(If(dispatcher?.CheckAccess(), True), func.Invoke, dispatcher.Invoke(Of TResult)(func))
   End Function

   ''' <exception cref="InvalidOperationException">
   ''' The thread underlying <paramref name="dispatcher"/> has exited.
   ''' </exception>
   ''' <exception cref="TaskCanceledException">
   ''' The operation timed out without executing
   ''' </exception>
   ''' <exception cref="Exception">
   ''' An exception thrown by <paramref name="func"/> is propagated through this method call.
   ''' </exception>
   <Runtime.CompilerServices.Extension>
   Public Function InvokeIfRequired(Of TResult)(ByVal dispatcher As Windows.Threading.Dispatcher, ByVal func As Func(Of TResult), ByVal dispatcherPriority As Windows.Threading.DispatcherPriority) As TResult
      ' The priority applies only when marshalled; the inline path runs func immediately.
      Return If(If(dispatcher?.CheckAccess(), True), func.Invoke, dispatcher.Invoke(Of TResult)(func, dispatcherPriority))
   End Function
End Module
End Namespace
