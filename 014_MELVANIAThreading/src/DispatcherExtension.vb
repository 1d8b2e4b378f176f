''' <summary>
''' Obsolete extension wrappers that forward each Dispatcher call unchanged to the matching member
''' of the DispatcherExtensions module. That module does the real work: it runs the delegate inline
''' when the dispatcher is Nothing or already on the calling thread, and otherwise marshals it to
''' the dispatcher thread.
''' </summary>
Public Module DispatcherExtension

   <Obsolete("2022-02-18 jdo: Use IsCurrentThread (Imports MELVANIA.Threading.DispatcherExtensions) instead!")>
   <Runtime.CompilerServices.Extension>
   Public Function IsCurrentThread(ByVal dispatcher As Windows.Threading.Dispatcher) As Boolean
      ' Same reference comparison as DispatcherExtensions.IsCurrentThread; dispatcher must not be
      ' Nothing.
      Return dispatcher.Thread Is System.Threading.Thread.CurrentThread
   End Function

   <Obsolete("2022-02-18 jdo: Use InvokeIfRequired (Imports MELVANIA.Threading.DispatcherExtensions) instead!")>
   <Runtime.CompilerServices.Extension>
   Public Function BeginInvokeIfNecessary(ByVal dispatcher As Windows.Threading.Dispatcher, ByVal action As Action) As Windows.Threading.DispatcherOperation
      ' Returns Nothing when the action ran inline on the calling thread, so callers must check
      ' for Nothing before waiting on the operation.
      Return DispatcherExtensions.DispatcherExtensions.BeginInvokeIfRequired(dispatcher, action)
   End Function

   <Obsolete("2022-02-18 jdo: Use InvokeIfRequired (Imports MELVANIA.Threading.DispatcherExtensions) instead!")>
   <Runtime.CompilerServices.Extension>
   Public Sub InvokeIfNecessary(ByVal dispatcher As Windows.Threading.Dispatcher, ByVal action As Action)
      ' When marshalled, this blocks until the action has finished on the dispatcher thread, and
      ' exceptions from the action reach the caller.
      DispatcherExtensions.DispatcherExtensions.InvokeIfRequired(dispatcher, action)
   End Sub

   <Obsolete("2022-02-18 jdo: Use InvokeIfRequired (Imports MELVANIA.Threading.DispatcherExtensions) instead!")>
   <Runtime.CompilerServices.Extension>
   Public Function InvokeIfNecessary(Of TResult)(ByVal dispatcher As Windows.Threading.Dispatcher, ByVal func As Func(Of TResult)) As TResult
      ' The result comes either from the inline call or from the dispatcher thread, and exceptions
      ' from func propagate the same way in both cases.
      Return DispatcherExtensions.DispatcherExtensions.InvokeIfRequired(Of TResult)(dispatcher, func)
   End Function

   <Obsolete("2022-02-18 jdo: Use InvokeIfRequired (Imports MELVANIA.Threading.DispatcherExtensions) instead!")>
   <Runtime.CompilerServices.Extension>
   Public Function InvokeIfNecessary(Of TResult)(ByVal dispatcher As Windows.Threading.Dispatcher, ByVal func As Func(Of TResult), ByVal dispatcherPriority As Windows.Threading.DispatcherPriority) As TResult
      ' The priority is used only when the call is marshalled; on the inline path func runs at
      ' once and the priority is ignored.
      Return DispatcherExtensions.DispatcherExtensions.InvokeIfRequired(Of TResult)(dispatcher, func, dispatcherPriority)
   End Function
End Module
