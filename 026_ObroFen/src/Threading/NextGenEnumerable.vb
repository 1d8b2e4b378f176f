' Applies an action to items on several threads in successive generations: the current source is
' enumerated one item at a time, and when it runs dry the collection exposed as NextGenCollection
' during that pass becomes the next source while the factory supplies a fresh one. Only a lone
' active worker switches generations; otherwise the asking worker waits on _ewh until the last
' busy one switches and signals. The run ends when a new generation is empty, a wait times out or
' an unexpected exception sets _abort.
Namespace Threading
#Region " Class NextGenEnumerable "
	Public Class NextGenEnumerable(Of TNextGenCollection As IEnumerable(Of TItem), TItem)
		Private _abort As Boolean
		Private _concurrentCounter As Integer
		Private _enumerator As IEnumerator(Of TItem)
		Private ReadOnly _ewh As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.AutoReset)
		Private ReadOnly _items As IEnumerable(Of TItem)
		Private _method As Action(Of TItem)
		Private ReadOnly _millisecondsTimeout As Integer
		Private _nextGenCollection As TNextGenCollection
		Private _nextGenCollectionFactory As Func(Of TNextGenCollection)
		Private _pendingRequest As Boolean = False
		Private ReadOnly _syncObject As New Object()
		Private ReadOnly _syncObjectNextItem As New Object()

		Public Sub New(ByVal items As IEnumerable(Of TItem), ByVal nextGenCollectionFactory As Func(Of TNextGenCollection), Optional ByVal millisecondsTimeout As Integer = -1)
			_items = items
			_millisecondsTimeout = millisecondsTimeout
			_nextGenCollectionFactory = nextGenCollectionFactory
		End Sub

		Private Sub CreateNextGen()
			Dim nextGen As TNextGenCollection = _nextGenCollectionFactory()
			_enumerator.Dispose()
			_enumerator = _nextGenCollection.GetEnumerator()
			_nextGenCollection = nextGen
		End Sub

		Public Sub ForEach(ByVal method As Action(Of TItem), Optional ByVal threadCount As Integer = -1)
			SyncLock Me
				If _enumerator IsNot Nothing Then
					_enumerator.Dispose()
				End If
				_enumerator = _items.GetEnumerator()
				_method = method
				_abort = False
				_concurrentCounter = 0
				_nextGenCollection = _nextGenCollectionFactory()

				If threadCount <= 0 Then
					threadCount = Environment.ProcessorCount
				End If

				' Example: a threadCount of 4 queues three extra Run workers and the calling
				' thread runs the fourth; ForEach returns when the caller's Run exits, possibly
				' while others are still finishing an item.
				For count As Integer = 0 To threadCount - 2
					ThreadPool.Execute(AddressOf Run)
				Next

				Run()
			End SyncLock
		End Sub

		Public ReadOnly Property NextGenCollection As TNextGenCollection
			Get
				Return _nextGenCollection
			End Get
		End Property

		Private Sub Run()
			Dim item As TItem

			Do
				Try
					' This lock is held across the wait, so only one worker fetches or waits at a
					' time and the others queue here.
					SyncLock _syncObjectNextItem
						SyncLock _syncObject
							' The count includes the asking thread: with A waiting and B and C
							' still running, whichever of B and C finishes last sees 1 in its
							' finally block and switches generations.
							_concurrentCounter += 1

							If _abort Then
								Exit Do
							ElseIf TryGetItem(item) Then
								GoTo ItemFound
							ElseIf _concurrentCounter > 1 Then
								_pendingRequest = True
							Else
								CreateNextGen()

								If TryGetItem(item) Then
									GoTo ItemFound
								Else
									_abort = True
									Exit Do
								End If
							End If
						End SyncLock

						Dim bWaitResult As Boolean = _ewh.WaitOne(_millisecondsTimeout)

						SyncLock _syncObject
							If Not bWaitResult Then
								' Set happens under _syncObject, so this recheck catches a signal
								' that raced the timeout.
								bWaitResult = _ewh.WaitOne(0)
							End If
							_pendingRequest = False

							If bWaitResult = True AndAlso TryGetItem(item) Then
							Else
								_abort = True
								Exit Do
							End If
						End SyncLock
					End SyncLock

ItemFound:
					Try
						' Failures of the action are swallowed so one item cannot stop the run.
						_method(item)
					Catch
					End Try
				Catch
					SyncLock _syncObject
						_abort = True
					End SyncLock
					Throw
				Finally
					SyncLock _syncObject
						_concurrentCounter -= 1

						If _pendingRequest AndAlso _concurrentCounter = 1 Then
							CreateNextGen()
							_ewh.Set()
						End If
					End SyncLock
				End Try
			Loop
		End Sub

		Private Function TryGetItem(ByRef item As TItem) As Boolean
			If _enumerator.MoveNext() Then
				item = _enumerator.Current
				Return True
			Else
				Return False
			End If
		End Function
	End Class
#End Region
End Namespace
