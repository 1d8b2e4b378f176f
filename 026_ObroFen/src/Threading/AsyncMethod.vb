' Runs a subclass's Execute on a thread-pool thread queued by the constructor, tracking its
' progress in a ThreadState guarded by _syncObject. Callers block in Join on a shared manual-reset
' handle until the work stops or is aborted, and exceptions thrown by Execute are kept in
' LastException instead of propagating. Dispose cancels the work: a run not yet picked up is
' marked AbortRequested so it never calls Execute, while a running one is aborted from another
' pool thread.
Namespace Threading
#Region " Abstract Class AsyncMethod "
	Public MustInherit Class AsyncMethod
		Implements IDisposable

		Protected _ewhJoin As System.Threading.EventWaitHandle
		Private _ewhAbort As System.Threading.EventWaitHandle
		Private _joinWaiters As Integer
		Protected _isDisposed As Boolean = False
		Protected _lastException As Exception
		Protected _syncObject As New Object()
		Protected _thread As System.Threading.Thread
		Protected _threadState As System.Threading.ThreadState = System.Threading.ThreadState.Unstarted

		Protected MustOverride Sub Execute(ByVal args() As Object)
		Protected MustOverride Sub Initialize(ByVal args() As Object)

		Protected Sub New(ByVal ParamArray args() As Object)
			' Initialize runs from the base constructor, before any derived constructor code, and
			' the work is queued right after, so Initialize must set up everything Execute needs.
			Initialize(args)
			System.Threading.ThreadPool.QueueUserWorkItem(
				Sub(state)
					SyncLock _syncObject
						' Dispose ran before this work item started, so it records Aborted, wakes
						' joiners and skips Execute.
						If _threadState = System.Threading.ThreadState.AbortRequested Then
							_threadState = System.Threading.ThreadState.Aborted

							If _ewhJoin IsNot Nothing Then
								_ewhJoin.Set()
								_ewhJoin = Nothing
							End If

							Return
						End If

						_thread = System.Threading.Thread.CurrentThread
						_threadState = System.Threading.ThreadState.Running
					End SyncLock

					Try
						Execute(args)
					Catch ex As System.Threading.ThreadAbortException
						_lastException = ex
						' Marking AbortRequested lets the finally block below record Aborted
						' rather than Stopped.
						_threadState = System.Threading.ThreadState.AbortRequested
					Catch ex As Exception
						_lastException = ex
					Finally
						SyncLock _syncObject
							_thread = Nothing

							If _threadState = System.Threading.ThreadState.AbortRequested Then
								_threadState = System.Threading.ThreadState.Aborted

								' If Dispose requested an abort but Execute returned before it
								' took effect, a generic exception still records the cancellation.
								If _lastException Is Nothing Then
									_lastException = New Exception("Thread aborted.")
								End If
							Else
								_threadState = System.Threading.ThreadState.Stopped
							End If

							If _ewhJoin IsNot Nothing Then
								_ewhJoin.Set()
								_ewhJoin = Nothing
							End If
						End SyncLock
					End Try

					' A requested abort is awaited here so that it lands before this pool thread returns.
					If _ewhAbort IsNot Nothing Then
						_ewhAbort.WaitOne()
					End If
				End Sub
			)
		End Sub

		Public Sub Dispose() Implements System.IDisposable.Dispose
			Dispose(True)
		End Sub

		Protected Overridable Sub Dispose(ByVal disposing As Boolean)
			SyncLock _syncObject
				If _isDisposed Then
					Return
				End If

				If disposing Then
					If _thread IsNot Nothing Then
						Dim thread As System.Threading.Thread = _thread
						Dim ewhAbort As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.ManualReset)

						_thread = Nothing
						_threadState = System.Threading.ThreadState.AbortRequested
						_ewhAbort = ewhAbort

						' Abort is issued from a separate pool thread because this thread holds
						' _syncObject, which the worker's finally block needs; ewhAbort is set
						' once Abort returns or fails, releasing the worker.
						System.Threading.ThreadPool.QueueUserWorkItem(
							Sub(state)
								Try
									thread.Abort()
								Catch
								Finally
									ewhAbort.Set()
								End Try
							End Sub
						)
					ElseIf _threadState = System.Threading.ThreadState.Unstarted Then
						_threadState = System.Threading.ThreadState.AbortRequested
					End If

					' Joiners are woken now, so Join can return AbortRequested before the worker
					' has actually stopped.
					If _ewhJoin IsNot Nothing Then
						_ewhJoin.Set()
						_ewhJoin = Nothing
					End If
				End If

				_isDisposed = True
			End SyncLock
		End Sub

		Public ReadOnly Property IsDisposed As Boolean
			Get
				Return _isDisposed
			End Get
		End Property

		Public Overridable Function Join() As System.Threading.ThreadState
			Dim ewh As System.Threading.EventWaitHandle

			SyncLock _syncObject
				If _threadState = System.Threading.ThreadState.Unstarted OrElse _threadState = System.Threading.ThreadState.Running Then
					If _ewhJoin Is Nothing Then
						_ewhJoin = New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.ManualReset)
					End If

					ewh = _ewhJoin
					' Counting waiters lets the last one to wake dispose the shared handle.
					_joinWaiters += 1
				Else
					ewh = Nothing
				End If
			End SyncLock

			If ewh IsNot Nothing Then
				Try
					ewh.WaitOne()
				Finally
					SyncLock _syncObject
						_joinWaiters -= 1

						If _joinWaiters = 0 Then
							ewh.Dispose()
						End If
					End SyncLock
				End Try
			End If

			' This is read after waking and outside the lock; a Join made after completion returns
			' Stopped or Aborted at once.
			Return _threadState
		End Function

		Public ReadOnly Property LastException As Exception
			Get
				Return _lastException
			End Get
		End Property
	End Class
#End Region

End Namespace
