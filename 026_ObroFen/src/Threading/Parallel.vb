Imports System.Windows.Threading
Imports System.Management

Namespace Threading

    ''' <summary>
    ''' Represents a parallel object that let's you easily execute multiple jobs in parallel threads.
    ''' </summary>
    Public Class Parallel

        ''' <summary>
        ''' Holds the number of logical processors that are currently available.
        ''' </summary>
        Public Shared ReadOnly ProcessorCount As Integer = GetProcessorCount()

        ''' <summary>
        ''' Initializes a new instance of the Parallel class.
        ''' </summary>
        Public Sub New()
            Me.New(True)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the Parallel class.
        ''' </summary>
        ''' <param name="useMainThread">If true the first job will be run on the main thread, e.g. by using de Dispatcher of the current WPF application. Otherwise, it
        ''' will be run in a separate thread.</param>
        Public Sub New(ByVal useMainThread As Boolean)
            ' gcProtect is the opposite of useMainThread. With a main thread, the first
            ' ExecuteParallel call blocks in the caller, and that call keeps the instance
            ' reachable until the work is done.
            Me.New(ProcessorCount, useMainThread, Not useMainThread)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the Parallel class.
        ''' </summary>
        ''' <param name="useMainThread">If true the first job will be run on the main thread, e.g. by using de Dispatcher of the current WPF application. Otherwise, it
        ''' will be run in a separate thread.</param>
        Public Sub New(ByVal useMainThread As Boolean, ByVal gcProtect As Boolean)
            Me.New(ProcessorCount, useMainThread, gcProtect)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the Parallel class.
        ''' </summary>
        ''' <param name="threadCount">The maximum amount of threads to be used for this instance.</param>
        Public Sub New(ByVal threadCount As Integer)
            ' This overload uses the main thread without GC protection.
            Me.New(threadCount, True, False)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the Parallel class.
        ''' </summary>
        ''' <param name="threadCount">The maximum amount of threads to be used for this instance.</param>
        ''' <param name="useMainThread">If true the first job will be run on the main thread, e.g. by using de Dispatcher of the current WPF application. Otherwise, it
        ''' will be run in a separate thread.</param>
        Public Sub New(ByVal threadCount As Integer, ByVal useMainThread As Boolean)
            Me.New(threadCount, useMainThread, Not useMainThread)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the Parallel class.
        ''' </summary>
        ''' <param name="threadCount">The maximum amount of threads to be used for this instance.</param>
        ''' <param name="useMainThread">If true the first job will be run on the main thread, e.g. by using de Dispatcher of the current WPF application. Otherwise, it
        ''' will be run in a separate thread.</param>
        ''' <param name="gcProtect">When set to false the instance won't be protected against GC while it's active. E.g. when there are no explicit references to it. When set
        ''' to true this class will protect the instance until it's Abort method is called or until all jobs are done.</param>
        Public Sub New(ByVal threadCount As Integer, ByVal useMainThread As Boolean, ByVal gcProtect As Boolean)
            ' Fewer than 1 thread is raised to 1, so every instance has at least thread 0.
            If threadCount < 1 Then
                threadCount = 1
            End If
            ' _maxThreadsIndex is the highest index ExecuteParallel may create. Both arrays have
            ' exactly threadCount slots, since every thread can be parked at once.
            _maxThreadsIndex = threadCount - 1
            ReDim _threads(threadCount - 1)
            ReDim _waitingThreads(threadCount - 1)

            _useMainThread = useMainThread

            ' A static reference keeps an otherwise unreferenced instance from being collected
            ' while jobs run. It is released by OnDone, Abort or OnThreadTerminated.
            If gcProtect Then
                SyncLock _gcProtectedInstances
                    _gcProtectedInstances.Add(Me)
                End SyncLock
            End If
        End Sub

        Private Shared Function GetProcessorCount() As Integer
            Try
                Dim processorCount As Integer = GetProcessorCountFromWin32_Processor()

                ' This sums physical cores over all processor rows, not logical processors.
                ' Example: two sockets of 8 cores give 16 even when hyperthreading shows 32
                ' logical processors. Zero, or the -1 returned on failure, falls back to
                ' Environment.ProcessorCount.
                Return If(processorCount <= 0, Environment.ProcessorCount, processorCount)
            Catch ex As Exception
                Return Environment.ProcessorCount
            End Try
        End Function

        Private Shared Function GetProcessorCountFromWin32_Processor() As Integer
            Try
                Dim processorCount As Integer = 0

                Dim win32ProcessorsSearcher As New ManagementObjectSearcher("SELECT NumberOfCores FROM Win32_processor")
                For Each win32Processor As ManagementObject In win32ProcessorsSearcher.Get
                    processorCount += win32Processor.Properties("NumberOfCores").Value
                Next

                Return processorCount
            Catch ex As Exception
                Return -1
            End Try
        End Function

        Private Shared _currentParallels As New OuterCurrentParallelCollection

        ''' <summary>
        ''' Gets the Parallel instance that's currently executing on the current thread.
        ''' </summary>
        Public Shared ReadOnly Property CurrentParallel As Parallel
            Get
                Dim thread As System.Threading.Thread = System.Threading.Thread.CurrentThread

                SyncLock _currentParallels
                    If _currentParallels.ContainsKey(thread) Then
                        Dim parallelsForThread As InnerCurrentParallelCollection = _currentParallels.Item(thread)

                        ' Only the first entry is examined per pass, and enumeration then
                        ' restarts, because a done instance is removed during the pass. The first
                        ' enumerated instance that isn't done is returned. An aborted instance
                        ' doesn't count as done and can be returned.
                        While parallelsForThread.Count > 0
                            For Each item As KeyValuePair(Of Parallel, Integer) In parallelsForThread
                                If item.Key.IsDone Then
                                    parallelsForThread.Remove(item.Key)
                                Else
                                    Return item.Key
                                End If

                                Exit For
                            Next
                        End While
                    End If
                End SyncLock

                Return Nothing
            End Get
        End Property

        Private Class OuterCurrentParallelCollection
            Inherits Collections.Generic.AllowNullDictionary(Of System.Threading.Thread, InnerCurrentParallelCollection)

            ''' <summary>
            ''' Each inner collection keeps its outer key so it can remove itself when emptied.
            ''' </summary>
            Protected Overrides Function CreateValue(ByVal key As System.Threading.Thread) As InnerCurrentParallelCollection
                Return New InnerCurrentParallelCollection(Me, key)
            End Function

            Protected Overrides ReadOnly Property CreateValueSupported As Boolean
                Get
                    Return True
                End Get
            End Property
        End Class

        Private Class InnerCurrentParallelCollection
            Inherits Collections.Generic.AllowNullDictionary(Of Parallel, Integer)

            Public Sub New(ByVal outerCollection As OuterCurrentParallelCollection, ByVal outerKey As System.Threading.Thread)
                MyBase.New()

                _outerCollection = outerCollection
                _outerKey = outerKey
            End Sub

            Private _outerCollection As OuterCurrentParallelCollection

            Private _outerKey As System.Threading.Thread

            Protected Overrides Function CreateValue(ByVal key As Parallel) As Integer
                Return 0
            End Function

            Protected Overrides ReadOnly Property CreateValueSupported As Boolean
                Get
                    Return True
                End Get
            End Property

            Default Public Overrides Property Item(ByVal key As Parallel) As Integer
                Get
                    Return MyBase.Item(key)
                End Get
                Set(ByVal value As Integer)
                    ' A count of zero or less removes the entry instead of storing it, so
                    ' OnThreadStop's decrement to 0 unregisters the pair.
                    If value <= 0 Then
                        Remove(key)
                    Else
                        MyBase.Item(key) = value
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Removing the last entry also drops this thread's inner collection from the outer
            ''' one, so finished threads don't accumulate.
            ''' </summary>
            Public Overrides Function Remove(ByVal key As Parallel) As Boolean
                Dim retVal As Boolean = MyBase.Remove(key)

                If Me.Count = 0 Then
                    _outerCollection.Remove(_outerKey)
                End If

                Return retVal
            End Function
        End Class

        Private Shared _gcProtectedInstances As New HashSet(Of Parallel)

        Private Shared _parallelOwners As New Collections.Generic.OneToManyDictionary(Of Parallel, Object)

        ''' <summary>
        ''' Attaches an owner to the current Parallel instance.
        ''' </summary>
        ''' <param name="owner">The owner to attach.</param>
        ''' <remarks>
        ''' An owner can be used to find a Parallel instance that can be used to execute the specified job. See ''TryExecuteParallel'.
        ''' </remarks>
        Public Sub AddOwner(ByVal owner As Object)
            ' Nothing is ignored. Owners are removed when all work finishes, so they only route
            ' jobs to an instance that is still unstarted or running.
            If owner IsNot Nothing Then
                SyncLock _syncObject
                    SyncLock _parallelOwners
                        _parallelOwners.Add(Me, owner)
                    End SyncLock
                End SyncLock
            End If
        End Sub

        ''' <summary>
        ''' Removes an owner from the current Parallel instance.
        ''' </summary>
        ''' <param name="owner">The owner to remove.</param>
        Public Sub RemoveOwner(ByVal owner As Object)
            If owner IsNot Nothing Then
                SyncLock _syncObject
                    SyncLock _parallelOwners
                        _parallelOwners.Remove(Me, owner)
                    End SyncLock
                End SyncLock
            End If
        End Sub

        ''' <summary>
        ''' Indicates if the specified object is an owner of the current Parallel instance.
        ''' </summary>
        ''' <param name="owner">An owner.</param>
        ''' <value>True if the specified object is an owner of the current Parallel instance, false if not.</value>
        Default Public ReadOnly Property IsOwner(ByVal owner As Object) As Boolean
            Get
                SyncLock _syncObject
                    SyncLock _parallelOwners
                        Return _parallelOwners.Item(Me, owner)
                    End SyncLock
                End SyncLock
            End Get
        End Property

        ''' <summary>
        ''' Searches for an available parallel instance using the speficied owner, and if found uses that the use that instance to execute the specified job.
        ''' </summary>
        ''' <param name="owner">The owner to use in the search for a parallel instance.</param>
        ''' <param name="job">A delegate to the method to execute</param>
        ''' <returns>True if an available and already initialized parallel instance was found, false if not.</returns>
        ''' <remarks>
        ''' In order to set up use of this method, use the AddOwner method to attach at lease one owner to the current parallel instance.
        ''' </remarks>
        Public Shared Function TryExecuteParallel(ByVal owner As Object, ByVal job As Action) As Boolean
            Return TryExecuteParallel(owner, CType(job, Job), False)
        End Function

        ''' <summary>
        ''' Searches for an available parallel instance using the speficied owner, and if found uses that the use that instance to execute the specified job.
        ''' </summary>
        ''' <param name="owner">The owner to use in the search for a parallel instance.</param>
        ''' <param name="job">A delegate to the method to execute</param>
        ''' <param name="mainThreadRequired">If set to true the job will only be run on the main thread, false if not.</param>
        ''' <returns>True if an available and already initialized parallel instance was found, false if not.</returns>
        ''' <remarks>
        ''' In order to set up use of this method, use the AddOwner method to attach at lease one owner to the current parallel instance.
        ''' </remarks>
        Public Shared Function TryExecuteParallel(ByVal owner As Object, ByVal job As Action, ByVal mainThreadRequired As Boolean) As Boolean
            Return TryExecuteParallel(owner, CType(job, Job), mainThreadRequired)
        End Function

        ''' <summary>
        ''' Searches for an available parallel instance using the speficied owner, and if found uses that the use that instance to execute the specified job.
        ''' </summary>
        ''' <param name="owner">The owner to use in the search for a parallel instance.</param>
        ''' <param name="job">A delegate to the method to execute, with the first parameter referencing to the parallel calling the method.</param>
        ''' <returns>True if an available and already initialized parallel instance was found, false if not.</returns>
        ''' <remarks>
        ''' In order to set up use of this method, use the AddOwner method to attach at lease one owner to the current parallel instance.
        ''' </remarks>
        Public Shared Function TryExecuteParallel(ByVal owner As Object, ByVal job As Action(Of Parallel)) As Boolean
            Return TryExecuteParallel(owner, CType(job, Job), False)
        End Function

        ''' <summary>
        ''' Searches for an available parallel instance using the speficied owner, and if found uses that the use that instance to execute the specified job.
        ''' </summary>
        ''' <param name="owner">The owner to use in the search for a parallel instance.</param>
        ''' <param name="job">A delegate to the method to execute, with the first parameter referencing to the parallel calling the method.</param>
        ''' <param name="mainThreadRequired">If set to true the job will only be run on the main thread, false if not.</param>
        ''' <returns>True if an available and already initialized parallel instance was found, false if not.</returns>
        Public Shared Function TryExecuteParallel(ByVal owner As Object, ByVal job As Action(Of Parallel), ByVal mainThreadRequired As Boolean) As Boolean
            Return TryExecuteParallel(owner, CType(job, Job), mainThreadRequired)
        End Function

        ''' <summary>
        ''' Searches for an available parallel instance using the speficied owner, and if found uses that the use that instance to execute the specified job.
        ''' </summary>
        ''' <param name="owner">The owner to use in the search for a parallel instance.</param>
        ''' <param name="job">A delegate to the method to execute, with the first parameter referencing to the parallel calling the method.</param>
        ''' <param name="mainThreadRequired">If set to true the job will only be run on the main thread, false if not.</param>
        ''' <returns>True if an available and already initialized parallel instance was found, false if not.</returns>
        Public Shared Function TryExecuteParallel(ByVal owner As Object, ByVal job As Job, Optional ByVal mainThreadRequired As Boolean = False) As Boolean
            Dim parallelInstance As Parallel

            ' The owner-lookup lock is released before the instance lock is taken. AddOwner,
            ' RemoveOwner and FetchNextJob take _syncObject and then _parallelOwners, and never
            ' holding them in the opposite order keeps these paths from deadlocking.
            SyncLock _parallelOwners
                parallelInstance = _parallelOwners.Item(owner)
            End SyncLock

            If parallelInstance IsNot Nothing Then
                Dim startOnMainThread As Boolean = False

                SyncLock parallelInstance._syncObject
                    ' The state is checked and the job handed over under the instance lock, so
                    ' FetchNextJob cannot switch to StopRequested in between and make
                    ' ExecuteParallel throw. Unstarted is accepted because ExecuteParallel starts
                    ' the instance. An unstarted instance with a main thread is started after the
                    ' lock is released, because its first job runs the main loop on this thread.
                    If parallelInstance._state = System.Threading.ThreadState.Unstarted AndAlso parallelInstance._useMainThread Then
                        startOnMainThread = True
                    ElseIf parallelInstance._state = System.Threading.ThreadState.Unstarted OrElse parallelInstance._state = System.Threading.ThreadState.Running Then
                        parallelInstance.ExecuteParallel(job, mainThreadRequired)
                        Return True
                    End If
                End SyncLock

                If startOnMainThread Then
                    Try
                        parallelInstance.ExecuteParallel(job, mainThreadRequired)
                        Return True
                    Catch ex As System.Threading.ThreadStateException
                    End Try
                End If
            End If

            Return False
        End Function

        Private MustInherit Class Thread

            ''' <summary>
            ''' Claims the next slot in the owner's _threads. The caller holds the owner's
            ''' _syncObject, since reading and bumping _threadsIndex is not atomic. Index 0 is
            ''' always the first thread created.
            ''' </summary>
            Private Sub New(ByVal owner As Parallel)
                _owner = owner
                Me.ThreadIndex = _owner._threadsIndex + 1
                _owner._threadsIndex = Me.ThreadIndex
                _owner._threads(Me.ThreadIndex) = Me
            End Sub

            Protected _owner As Parallel

            Private _currentJob As Job

            Private _thread As System.Threading.Thread

            Public ReadOnly ThreadIndex As Integer

            Private _threadState As System.Threading.ThreadState = System.Threading.ThreadState.Unstarted

            Public MustOverride Sub Execute(ByVal job As Job)

            Public MustOverride Sub ShutDown(ByVal threadState As System.Threading.ThreadState)

            Public Sub ClearCurrentJob()
                _currentJob = Nothing
            End Sub

            ''' <summary>
            ''' This registers the owner under the OS thread running this loop, so CurrentParallel
            ''' and Abort(thread) can find it. The count is kept per Parallel and thread, so nested
            ''' registrations of the same pair must all stop before the entry disappears.
            ''' </summary>
            Private Sub OnThreadStart()
                _thread = System.Threading.Thread.CurrentThread

                SyncLock _currentParallels
                    Dim collection As InnerCurrentParallelCollection = _currentParallels.Item(_thread)

                    collection(_owner) = collection(_owner) + 1
                End SyncLock

                _threadState = System.Threading.ThreadState.Running
            End Sub

            ''' <summary>
            ''' ShutDown(AbortRequested) from RequestAbort already sets this state. A thread aborted
            ''' as part of an owner-wide abort therefore doesn't abort the owner a second time.
            ''' </summary>
            Private Sub OnThreadAborted()
                If _threadState <> System.Threading.ThreadState.AbortRequested Then
                    _threadState = System.Threading.ThreadState.AbortRequested
                    _owner.Abort(Nothing)
                End If
            End Sub

            ''' <summary>
            ''' Aborted versus Stopped decides whether OnThreadTerminated can raise Aborted.
            ''' Dropping the count lets CurrentParallel and Abort(thread) forget this thread.
            ''' </summary>
            Protected Overridable Sub OnThreadStop()
                If _threadState = System.Threading.ThreadState.AbortRequested Then
                    _threadState = System.Threading.ThreadState.Aborted
                Else
                    _threadState = System.Threading.ThreadState.Stopped
                End If

                SyncLock _currentParallels
                    Dim collection As InnerCurrentParallelCollection = _currentParallels.Item(_thread)

                    collection(_owner) = collection(_owner) - 1
                End SyncLock

                _thread = Nothing

                _owner.OnThreadTerminated()
            End Sub

            Public ReadOnly Property SystemThread As System.Threading.Thread
                Get
                    Return _thread
                End Get
            End Property

            Public ReadOnly Property ThreadState As System.Threading.ThreadState
                Get
                    Return _threadState
                End Get
            End Property

            Public Shared Function CreateThread(ByVal owner As Parallel) As Parallel.Thread
                Return New WorkerThread(owner)
            End Function

            Public Shared Function CreateThread(ByVal owner As Parallel, ByVal dispatcher As Dispatcher) As Parallel.Thread
                ' A Dispatcher exists only when the instance was built on an STA thread. Otherwise
                ' the main thread is a plain loop on the calling thread.
                Return If(dispatcher Is Nothing, DirectCast(New MainMTAThread(owner), Thread), New MainSTAThread(owner, dispatcher))
            End Function

            Private Class MainMTAThread
                Inherits Thread

                Public Sub New(ByVal owner As Parallel)
                    MyBase.New(owner)
                End Sub

                ''' <summary>
                ''' The handle is auto-reset, so a Set made before the loop reaches WaitOne stays
                ''' signalled and no hand-off is lost. Each wait consumes one signal.
                ''' </summary>
                Private _waitHandle As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.AutoReset)

                Public Overrides Sub Execute(ByVal job As Job)
                    _currentJob = job

                    ' The handle is set before Run so the first WaitOne returns at once with this
                    ' job.
                    SyncLock Me
                        If _waitHandle IsNot Nothing Then
                            _waitHandle.Set()
                        End If
                    End SyncLock

                    If _thread Is Nothing Then
                        ' The first Execute turns the calling thread into the main thread. Run
                        ' loops here until the instance stops or aborts, so the first
                        ' ExecuteParallel call blocks its caller until all work is done. Later
                        ' jobs have to come from running jobs or from other threads.
                        Run()
                    End If
                End Sub

                Protected Overrides Sub OnThreadStop()
                    MyBase.OnThreadStop()

                    ' The handle is disposed and set to Nothing under the same lock that Execute
                    ' and ShutDown use, so a late call skips Set instead of touching a disposed
                    ' handle.
                    SyncLock Me
                        _waitHandle.Dispose()
                        _waitHandle = Nothing
                    End SyncLock
                End Sub

                Private Sub Run()
                    OnThreadStart()

                    Try
                        Do
                            _waitHandle.WaitOne()

                            ' ShutDown sets the state before signalling, so the state read after
                            ' waking tells a job hand-off (Running) apart from a stop or an abort.
                            ' Only a normal stop raises Done; an abort ends the loop without it.
                            Select Case _threadState
                                Case System.Threading.ThreadState.Running
                                Case System.Threading.ThreadState.StopRequested
                                    _owner.OnDone()

                                    Exit Do
                                Case Else
                                    Exit Do
                            End Select

                            ' Job exceptions are swallowed and FetchNextJob runs in Finally, so a
                            ' failing job still frees its thread. Otherwise the parked count would
                            ' never reach the thread count and Done would never be raised.
                            Try
                                If _currentJob IsNot Nothing Then
                                    _currentJob.Invoke(_owner, True)
                                End If
                            Catch ex As Exception
                            Finally
                                _owner.FetchNextJob(Me)
                            End Try
                        Loop
                    Catch ex As System.Threading.ThreadAbortException
                        ' OnThreadAborted aborts the whole owner. The runtime rethrows
                        ' ThreadAbortException at the end of this Catch, and the Finally still
                        ' records the stop.
                        OnThreadAborted()
                        Exit Sub
                    Finally
                        OnThreadStop()
                    End Try
                End Sub

                Public Overrides Sub ShutDown(ByVal threadState As System.Threading.ThreadState)
                    ' The job is cleared before the state is set and the handle signalled, so a
                    ' woken loop finds no job to run.
                    _currentJob = Nothing
                    _threadState = threadState

                    SyncLock Me
                        If _waitHandle IsNot Nothing Then
                            _waitHandle.Set()
                        End If
                    End SyncLock
                End Sub
            End Class

            Private Class MainSTAThread
                Inherits Thread

                Public Sub New(ByVal owner As Parallel, ByVal dispatcher As Dispatcher)
                    MyBase.New(owner)

                    _dispatcher = dispatcher
                End Sub

                Private _dispatcher As Dispatcher

                Public Overrides Sub Execute(ByVal job As Job)
                    _currentJob = job

                    If _thread Is Nothing Then
                        ' On the dispatcher's own thread the loop runs directly. From any other
                        ' thread, Dispatcher.Invoke runs it on that thread and blocks the caller
                        ' until the instance stops.
                        If System.Threading.Thread.CurrentThread Is _dispatcher.Thread Then
                            Run()
                        Else
                            _dispatcher.Invoke(Sub()
                                                   Run()
                                               End Sub)
                        End If
                    End If
                End Sub

                Private Sub Run()
                    OnThreadStart()

                    Try
                        Do
                            ' This loop has no wait handle. Execute only stores the job, and the
                            ' loop polls _currentJob, pumping window messages between checks so
                            ' the UI keeps responding.
                            If _currentJob Is Nothing Then
                                Select Case _threadState
                                    Case System.Threading.ThreadState.Running
                                        DoEvents(_dispatcher)
                                        Continue Do
                                    Case System.Threading.ThreadState.StopRequested
                                        _owner.OnDone()
                                        Exit Sub
                                    Case Else
                                        Exit Sub
                                End Select
                            End If

                            Try
                                _currentJob.Invoke(_owner, True)
                            Catch ex As Exception
                            Finally
                                _owner.FetchNextJob(Me)
                            End Try
                        Loop
                    Catch ex As System.Threading.ThreadAbortException
                        OnThreadAborted()
                        Exit Sub
                    Finally
                        OnThreadStop()
                    End Try
                End Sub

                Public Overrides Sub ShutDown(ByVal threadState As System.Threading.ThreadState)
                    ' There is no handle to signal here. The polling loop sees the cleared job and
                    ' the new state on its next pass.
                    _currentJob = Nothing
                    _threadState = threadState
                End Sub
            End Class

            Private Class WorkerThread
                Inherits Thread

                Private _isFirstThread As Boolean

                Public Sub New(ByVal owner As Parallel)
                    MyBase.New(owner)

                    ' Worker 0 exists only when no main thread is used. It passes isMainThread
                    ' True to jobs, as a main thread does.
                    _isFirstThread = Me.ThreadIndex = 0

                    ThreadPool.Execute(AddressOf Run, False)
                End Sub

                ''' <summary>
                ''' Execute may signal before Run reaches WaitOne; the auto-reset handle keeps that
                ''' signal for the first wait.
                ''' </summary>
                Private _waitHandle As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.AutoReset)

                Public Overrides Sub Execute(ByVal job As Job)
                    _currentJob = job

                    SyncLock Me
                        If _waitHandle IsNot Nothing Then
                            _waitHandle.Set()
                        End If
                    End SyncLock
                End Sub

                Protected Overrides Sub OnThreadStop()
                    MyBase.OnThreadStop()

                    SyncLock Me
                        _waitHandle.Dispose()
                        _waitHandle = Nothing
                    End SyncLock
                End Sub

                Private Sub Run()
                    OnThreadStart()

                    Try
                        Do
                            _waitHandle.WaitOne()

                            ' Any state other than Running, set by ShutDown, ends the loop.
                            ' Workers never raise Done themselves.
                            If _threadState <> System.Threading.ThreadState.Running Then
                                Exit Do
                            End If

                            Try
                                If _currentJob IsNot Nothing Then
                                    _currentJob.Invoke(_owner, _isFirstThread)
                                End If
                            Catch ex As Exception
                            Finally
                                _owner.FetchNextJob(Me)
                            End Try
                        Loop
                    Catch ex As System.Threading.ThreadAbortException
                        OnThreadAborted()
                        Exit Sub
                    Finally
                        OnThreadStop()
                    End Try
                End Sub

                Public Overrides Sub ShutDown(ByVal threadState As System.Threading.ThreadState)
                    _currentJob = Nothing
                    _threadState = threadState

                    SyncLock Me
                        If _waitHandle IsNot Nothing Then
                            _waitHandle.Set()
                        End If
                    End SyncLock
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Lets the application handle events immediately.
        ''' </summary>
        Public Shared Sub DoEvents()
            Dim app As System.Windows.Application = System.Windows.Application.Current

            If app IsNot Nothing Then
                ' Invoking an empty delegate at Background priority returns only after the
                ' dispatcher has handled queued work of higher priority, such as input and
                ' rendering.
                app.Dispatcher.Invoke(Sub()
                                      End Sub, System.Windows.Threading.DispatcherPriority.Background)
            Else
                ' Without a WPF Application, the Windows Forms message pump is used instead.
                System.Windows.Forms.Application.DoEvents()
            End If
        End Sub

        ''' <summary>
        ''' Forces all waiting window messages to be processed.
        ''' </summary>
        ''' <param name="dispatcher">The Dispatcher that handles all window messages at the required thread.</param>
        Public Shared Sub DoEvents(ByVal dispatcher As Dispatcher)
            ' The 1 ms sleep keeps the polling loop of the STA main thread from spinning a full
            ' core.
            System.Threading.Thread.Sleep(1)

            If dispatcher IsNot Nothing Then
                dispatcher.Invoke(Sub()
                                  End Sub, System.Windows.Threading.DispatcherPriority.Background)
            Else
                System.Windows.Forms.Application.DoEvents()
            End If
        End Sub

        ''' <summary>
        ''' This is the base of all jobs. Invoke receives the instance and whether it runs on the
        ''' main thread, which is True on a main thread or on worker 0.
        ''' </summary>
        Public MustInherit Class Job
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Jobs made from an Action ignore both the instance and isMainThread.
            ''' </summary>
            Public Shared Widening Operator CType(ByVal Value As Action) As Job
                Return New IndependentSimpleJob(Value)
            End Operator

            Public Shared Widening Operator CType(ByVal Value As Action(Of Parallel)) As Job
                Return New SimpleJob(Value)
            End Operator

            Public Shared Function CreateSimpleJob(Of TArg0)(ByVal jobAction As Parallel.Job(Of TArg0).IndependentJobAction, ByVal arg0 As TArg0) As Parallel.Job(Of TArg0)
                Return Parallel.Job(Of TArg0).CreateSimpleJob(jobAction, arg0)
            End Function

            Public Shared Function CreateSimpleJob(Of TArg0)(ByVal jobAction As Parallel.Job(Of TArg0).JobAction, ByVal arg0 As TArg0) As Parallel.Job(Of TArg0)
                Return Parallel.Job(Of TArg0).CreateSimpleJob(jobAction, arg0)
            End Function

            Public Shared Function CreateSimpleJob(Of TArg0, TArg1)(ByVal jobAction As Parallel.Job(Of TArg0, TArg1).IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1) As Parallel.Job(Of TArg0, TArg1)
                Return Parallel.Job(Of TArg0, TArg1).CreateSimpleJob(jobAction, arg0, arg1)
            End Function

            Public Shared Function CreateSimpleJob(Of TArg0, TArg1)(ByVal jobAction As Parallel.Job(Of TArg0, TArg1).JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1) As Parallel.Job(Of TArg0, TArg1)
                Return Parallel.Job(Of TArg0, TArg1).CreateSimpleJob(jobAction, arg0, arg1)
            End Function

            Public Shared Function CreateSimpleJob(Of TArg0, TArg1, TArg2)(ByVal jobAction As Parallel.Job(Of TArg0, TArg1, TArg2).IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2) As Parallel.Job(Of TArg0, TArg1, TArg2)
                Return Parallel.Job(Of TArg0, TArg1, TArg2).CreateSimpleJob(jobAction, arg0, arg1, arg2)
            End Function

            Public Shared Function CreateSimpleJob(Of TArg0, TArg1, TArg2)(ByVal jobAction As Parallel.Job(Of TArg0, TArg1, TArg2).JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2) As Parallel.Job(Of TArg0, TArg1, TArg2)
                Return Parallel.Job(Of TArg0, TArg1, TArg2).CreateSimpleJob(jobAction, arg0, arg1, arg2)
            End Function

            Public Shared Function CreateSimpleJob(Of TArg0, TArg1, TArg2, TArg3)(ByVal jobAction As Parallel.Job(Of TArg0, TArg1, TArg2, TArg3).IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3) As Parallel.Job(Of TArg0, TArg1, TArg2, TArg3)
                Return Parallel.Job(Of TArg0, TArg1, TArg2, TArg3).CreateSimpleJob(jobAction, arg0, arg1, arg2, arg3)
            End Function

            Public Shared Function CreateSimpleJob(Of TArg0, TArg1, TArg2, TArg3)(ByVal jobAction As Parallel.Job(Of TArg0, TArg1, TArg2, TArg3).JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3) As Parallel.Job(Of TArg0, TArg1, TArg2, TArg3)
                Return Parallel.Job(Of TArg0, TArg1, TArg2, TArg3).CreateSimpleJob(jobAction, arg0, arg1, arg2, arg3)
            End Function

            Public Shared Function CreateSimpleJob(Of TArg0, TArg1, TArg2, TArg3, TArg4)(ByVal jobAction As Parallel.Job(Of TArg0, TArg1, TArg2, TArg3, TArg4).IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, ByVal arg4 As TArg4) As Parallel.Job(Of TArg0, TArg1, TArg2, TArg3, TArg4)
                Return Parallel.Job(Of TArg0, TArg1, TArg2, TArg3, TArg4).CreateSimpleJob(jobAction, arg0, arg1, arg2, arg3, arg4)
            End Function

            Public Shared Function CreateSimpleJob(Of TArg0, TArg1, TArg2, TArg3, TArg4)(ByVal jobAction As Parallel.Job(Of TArg0, TArg1, TArg2, TArg3, TArg4).JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, ByVal arg4 As TArg4) As Parallel.Job(Of TArg0, TArg1, TArg2, TArg3, TArg4)
                Return Parallel.Job(Of TArg0, TArg1, TArg2, TArg3, TArg4).CreateSimpleJob(jobAction, arg0, arg1, arg2, arg3, arg4)
            End Function

            Private Class IndependentSimpleJob
                Inherits Job

                Private _action As Action

                Public Sub New(ByVal action As Action)
                    _action = action
                End Sub

                Protected Friend Overrides Sub Invoke(ByVal parallel As Parallel, ByVal isMainThread As Boolean)
                    _action.Invoke()
                End Sub
            End Class

            Private Class SimpleJob
                Inherits Job

                Private _action As Action(Of Parallel)

                Public Sub New(ByVal action As Action(Of Parallel))
                    _action = action
                End Sub

                Protected Friend Overrides Sub Invoke(ByVal parallel As Parallel, ByVal isMainThread As Boolean)
                    _action.Invoke(parallel)
                End Sub
            End Class

            Protected Friend MustOverride Sub Invoke(ByVal parallel As Parallel, ByVal isMainThread As Boolean)
        End Class

        ''' <summary>
        ''' Arguments are stored when the job is created, so each job keeps the values passed at
        ''' that call. Example: a loop index passed as arg0 stays fixed per job as the loop moves
        ''' on.
        ''' </summary>
        Public MustInherit Class Job(Of TArg0)
            Inherits Job

            Protected Sub New(ByVal arg0 As TArg0)
                MyBase.New()
                _arg0 = arg0
            End Sub

            Protected ReadOnly _arg0 As TArg0

            ''' <summary>
            ''' IndependentJobAction receives only the arguments; JobAction also receives the
            ''' instance and isMainThread.
            ''' </summary>
            Public Delegate Sub IndependentJobAction(ByVal arg0 As TArg0)
            Public Delegate Sub JobAction(ByVal parallel As Parallel, ByVal isMainThread As Boolean, ByVal arg0 As TArg0)

            Private Class IndependentSimpleJob
                Inherits Job(Of TArg0)

                Protected _job As IndependentJobAction

                Public Sub New(ByVal job As IndependentJobAction, ByVal arg0 As TArg0)
                    MyBase.New(arg0)
                    _job = job
                End Sub

                Protected Friend Overrides Sub Invoke(ByVal parallel As Parallel, ByVal isMainThread As Boolean)
                    _job.Invoke(_arg0)
                End Sub
            End Class

            Private Class SimpleJob
                Inherits Job(Of TArg0)

                Protected _job As JobAction

                Public Sub New(ByVal job As JobAction, ByVal arg0 As TArg0)
                    MyBase.New(arg0)
                    _job = job
                End Sub

                Protected Friend Overrides Sub Invoke(ByVal parallel As Parallel, ByVal isMainThread As Boolean)
                    _job.Invoke(parallel, isMainThread, _arg0)
                End Sub
            End Class

            Friend Shared Function CreateSimpleJob(ByVal job As IndependentJobAction, ByVal arg0 As TArg0) As Parallel.Job(Of TArg0)
                Return New IndependentSimpleJob(job, arg0)
            End Function

            Friend Shared Function CreateSimpleJob(ByVal job As JobAction, ByVal arg0 As TArg0) As Parallel.Job(Of TArg0)
                Return New SimpleJob(job, arg0)
            End Function
        End Class

        Public MustInherit Class Job(Of TArg0, TArg1)
            Inherits Job(Of TArg0)

            Protected Sub New(ByVal arg0 As TArg0, ByVal arg1 As TArg1)
                MyBase.New(arg0)
                _arg1 = arg1
            End Sub

            Protected ReadOnly _arg1 As TArg1

            Public Delegate Sub IndependentJobAction(ByVal arg0 As TArg0, ByVal arg1 As TArg1)
            Public Delegate Sub JobAction(ByVal parallel As Parallel, ByVal isMainThread As Boolean, ByVal arg0 As TArg0, ByVal arg1 As TArg1)

            Private Class IndependentSimpleJob
                Inherits Job(Of TArg0, TArg1)

                Protected _job As IndependentJobAction

                Public Sub New(ByVal job As IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1)
                    MyBase.New(arg0, arg1)
                    _job = job
                End Sub

                Protected Friend Overrides Sub Invoke(ByVal parallel As Parallel, ByVal isMainThread As Boolean)
                    _job.Invoke(_arg0, _arg1)
                End Sub
            End Class

            Private Class SimpleJob
                Inherits Job(Of TArg0, TArg1)

                Protected _job As JobAction

                Public Sub New(ByVal job As JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1)
                    MyBase.New(arg0, arg1)
                    _job = job
                End Sub

                Protected Friend Overrides Sub Invoke(ByVal parallel As Parallel, ByVal isMainThread As Boolean)
                    _job.Invoke(parallel, isMainThread, _arg0, _arg1)
                End Sub
            End Class

            Friend Shared Function CreateSimpleJob(ByVal job As IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1) As Parallel.Job(Of TArg0, TArg1)
                Return New IndependentSimpleJob(job, arg0, arg1)
            End Function

            Friend Shared Function CreateSimpleJob(ByVal job As JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1) As Parallel.Job(Of TArg0, TArg1)
                Return New SimpleJob(job, arg0, arg1)
            End Function
        End Class

        Public MustInherit Class Job(Of TArg0, TArg1, TArg2)
            Inherits Job(Of TArg0, TArg1)

            Protected Sub New(ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2)
                MyBase.New(arg0, arg1)
                _arg2 = arg2
            End Sub

            Protected ReadOnly _arg2 As TArg2

            Public Delegate Sub IndependentJobAction(ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2)
            Public Delegate Sub JobAction(ByVal parallel As Parallel, ByVal isMainThread As Boolean, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2)

            Private Class IndependentSimpleJob
                Inherits Job(Of TArg0, TArg1, TArg2)

                Protected _job As IndependentJobAction

                Public Sub New(ByVal job As IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2)
                    MyBase.New(arg0, arg1, arg2)
                    _job = job
                End Sub

                Protected Friend Overrides Sub Invoke(ByVal parallel As Parallel, ByVal isMainThread As Boolean)
                    _job.Invoke(_arg0, _arg1, _arg2)
                End Sub
            End Class

            Private Class SimpleJob
                Inherits Job(Of TArg0, TArg1, TArg2)

                Protected _job As JobAction

                Public Sub New(ByVal job As JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2)
                    MyBase.New(arg0, arg1, arg2)
                    _job = job
                End Sub

                Protected Friend Overrides Sub Invoke(ByVal parallel As Parallel, ByVal isMainThread As Boolean)
                    _job.Invoke(parallel, isMainThread, _arg0, _arg1, _arg2)
                End Sub
            End Class

            Friend Shared Function CreateSimpleJob(ByVal job As IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2) As Parallel.Job(Of TArg0, TArg1, TArg2)
                Return New IndependentSimpleJob(job, arg0, arg1, arg2)
            End Function

            Friend Shared Function CreateSimpleJob(ByVal job As JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2) As Parallel.Job(Of TArg0, TArg1, TArg2)
                Return New SimpleJob(job, arg0, arg1, arg2)
            End Function
        End Class

        Public MustInherit Class Job(Of TArg0, TArg1, TArg2, TArg3)
            Inherits Job(Of TArg0, TArg1, TArg2)

            Protected Sub New(ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3)
                MyBase.New(arg0, arg1, arg2)
                _arg3 = arg3
            End Sub

            Protected ReadOnly _arg3 As TArg3

            Public Delegate Sub IndependentJobAction(ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3)
            Public Delegate Sub JobAction(ByVal parallel As Parallel, ByVal isMainThread As Boolean, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3)

            Private Class IndependentSimpleJob
                Inherits Job(Of TArg0, TArg1, TArg2, TArg3)

                Protected _job As IndependentJobAction

                Public Sub New(ByVal job As IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3)
                    MyBase.New(arg0, arg1, arg2, arg3)
                    _job = job
                End Sub

                Protected Friend Overrides Sub Invoke(ByVal parallel As Parallel, ByVal isMainThread As Boolean)
                    _job.Invoke(_arg0, _arg1, _arg2, _arg3)
                End Sub
            End Class

            Private Class SimpleJob
                Inherits Job(Of TArg0, TArg1, TArg2, TArg3)

                Protected _job As JobAction

                Public Sub New(ByVal job As JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3)
                    MyBase.New(arg0, arg1, arg2, arg3)
                    _job = job
                End Sub

                Protected Friend Overrides Sub Invoke(ByVal parallel As Parallel, ByVal isMainThread As Boolean)
                    _job.Invoke(parallel, isMainThread, _arg0, _arg1, _arg2, _arg3)
                End Sub
            End Class

            Friend Shared Function CreateSimpleJob(ByVal job As IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3) As Parallel.Job(Of TArg0, TArg1, TArg2, TArg3)
                Return New IndependentSimpleJob(job, arg0, arg1, arg2, arg3)
            End Function

            Friend Shared Function CreateSimpleJob(ByVal job As JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3) As Parallel.Job(Of TArg0, TArg1, TArg2, TArg3)
                Return New SimpleJob(job, arg0, arg1, arg2, arg3)
            End Function
        End Class

        Public MustInherit Class Job(Of TArg0, TArg1, TArg2, TArg3, TArg4)
            Inherits Job(Of TArg0, TArg1, TArg2, TArg3)

            Protected Sub New(ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, ByVal arg4 As TArg4)
                MyBase.New(arg0, arg1, arg2, arg3)
                _arg4 = arg4
            End Sub

            Protected ReadOnly _arg4 As TArg4

            Public Delegate Sub IndependentJobAction(ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, ByVal arg4 As TArg4)
            Public Delegate Sub JobAction(ByVal parallel As Parallel, ByVal isMainThread As Boolean, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, ByVal arg4 As TArg4)

            Private Class IndependentSimpleJob
                Inherits Job(Of TArg0, TArg1, TArg2, TArg3, TArg4)

                Protected _job As IndependentJobAction

                Public Sub New(ByVal job As IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, ByVal arg4 As TArg4)
                    MyBase.New(arg0, arg1, arg2, arg3, arg4)
                    _job = job
                End Sub

                Protected Friend Overrides Sub Invoke(ByVal parallel As Parallel, ByVal isMainThread As Boolean)
                    _job.Invoke(_arg0, _arg1, _arg2, _arg3, _arg4)
                End Sub
            End Class

            Private Class SimpleJob
                Inherits Job(Of TArg0, TArg1, TArg2, TArg3, TArg4)

                Protected _job As JobAction

                Public Sub New(ByVal job As JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, ByVal arg4 As TArg4)
                    MyBase.New(arg0, arg1, arg2, arg3, arg4)
                    _job = job
                End Sub

                Protected Friend Overrides Sub Invoke(ByVal parallel As Parallel, ByVal isMainThread As Boolean)
                    _job.Invoke(parallel, isMainThread, _arg0, _arg1, _arg2, _arg3, _arg4)
                End Sub
            End Class

            Friend Shared Function CreateSimpleJob(ByVal job As IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, ByVal arg4 As TArg4) As Parallel.Job(Of TArg0, TArg1, TArg2, TArg3, TArg4)
                Return New IndependentSimpleJob(job, arg0, arg1, arg2, arg3, arg4)
            End Function

            Friend Shared Function CreateSimpleJob(ByVal job As JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, ByVal arg4 As TArg4) As Parallel.Job(Of TArg0, TArg1, TArg2, TArg3, TArg4)
                Return New SimpleJob(job, arg0, arg1, arg2, arg3, arg4)
            End Function
        End Class

        Private Sub FetchNextJob(ByVal thread As Thread)
            SyncLock _syncObject
                ' Once stopping or aborting, the finishing thread is shut down with that state
                ' instead of taking more work. Jobs still queued are left unrun.
                If _state <> System.Threading.ThreadState.Running Then
                    thread.ShutDown(_state)

                    Exit Sub
                Else
                    ' Thread 0 serves main-thread jobs first, then the shared queue. No other
                    ' thread ever takes from _pendingMainThreadJobs.
                    If thread Is _threads(0) AndAlso _pendingMainThreadJobs.Count > 0 Then
                        thread.Execute(_pendingMainThreadJobs.Dequeue)
                    Else
                        If _pendingJobs.Count > 0 Then
                            thread.Execute(_pendingJobs.Dequeue)
                        Else
                            ' Idle threads form a stack with _threads(0) kept on top. If thread 0
                            ' is already parked there, the newcomer goes under it. ExecuteParallel
                            ' only looks at the top entry when a job needs the main thread, so
                            ' thread 0 must stay there. Example: T0 is parked at index 0. T2
                            ' finishes, giving T2, T0 at index 1. T1 finishes, giving T2, T1, T0
                            ' at index 2.
                            If _waitingThreadsIndex = -1 OrElse _waitingThreads(_waitingThreadsIndex) IsNot _threads(0) Then
                                _waitingThreadsIndex += 1
                                _waitingThreads(_waitingThreadsIndex) = thread
                            Else
                                _waitingThreads(_waitingThreadsIndex) = thread
                                _waitingThreadsIndex += 1
                                _waitingThreads(_waitingThreadsIndex) = _threads(0)
                            End If

                            ' A parked thread must not keep its last job. The STA main loop polls
                            ' _currentJob and would run it again, and the other loops would keep
                            ' it reachable.
                            thread.ClearCurrentJob()
                        End If
                    End If

                    ' Every created thread is now parked and both queues are empty, so the work is
                    ' finished. Example: with _threadsIndex 2, the third parked thread brings
                    ' _waitingThreadsIndex to 2. Owners are dropped here so TryExecuteParallel no
                    ' longer finds this instance.
                    If _waitingThreadsIndex = _threadsIndex Then
                        _state = System.Threading.ThreadState.StopRequested

                        SyncLock _parallelOwners
                            _parallelOwners.RemoveKey(Me)
                        End SyncLock
                    End If
                End If
            End SyncLock

            ' Each parked thread is woken with StopRequested so its loop ends. None can be handed
            ' a new job now, because ExecuteParallel throws once the state has left Running.
            If _state = System.Threading.ThreadState.StopRequested Then
                For i As Integer = 0 To _waitingThreadsIndex
                    _waitingThreads(i).ShutDown(System.Threading.ThreadState.StopRequested)
                Next

                _waitingThreadsIndex = -1

                ' With a main thread, that thread's own loop calls OnDone when it sees
                ' StopRequested, so Done is raised there. Instances without a main thread raise it
                ' from here, on the thread that parked last.
                If Not _useMainThread Then
                    OnDone()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Occurs when the Parallel instance has been aborted and all its threads have terminated.
        ''' </summary>
        Public Event Aborted As EventHandler

        ''' <summary>
        ''' Indicates whether current parallel instance can't perform any new jobs, because it's already stopped.
        ''' </summary>
        Public ReadOnly Property IsDone As Boolean
            Get
                ' Only Stopped counts as done; an aborted instance is not done.
                Return _state = System.Threading.ThreadState.Stopped
            End Get
        End Property

        ''' <summary>
        ''' The Dispatcher is captured on the constructing thread. Dispatcher.CurrentDispatcher
        ''' creates one for that thread if it has none, so an STA constructor always yields a
        ''' Dispatcher bound to itself. Where WPF is absent (Mono), WindowsBase's Dispatcher has no
        ''' Invoke(Action) and no message loop runs its queue, so an STA thread takes none and runs
        ''' its main-thread jobs as an MTA thread does.
        ''' </summary>
        Private _dispatcher As Dispatcher = If(System.Threading.Thread.CurrentThread.GetApartmentState = System.Threading.ApartmentState.STA AndAlso _wpfPresent, System.Windows.Threading.Dispatcher.CurrentDispatcher, Nothing)

        Friend Shared ReadOnly _wpfPresent As Boolean = Type.GetType("System.Windows.Media.Visual, PresentationCore, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35") IsNot Nothing

        Private _maxThreadsIndex As Integer

        Private _pendingJobs As New Queue(Of Job)

        Private _pendingMainThreadJobs As New Queue(Of Job)

        Private _state As System.Threading.ThreadState = System.Threading.ThreadState.Unstarted

        Private _syncObject As New Object

        Private _threads() As Thread

        ''' <summary>
        ''' Index of the last created thread, or -1 before the first.
        ''' </summary>
        Private _threadsIndex As Integer = -1

        Private _useMainThread As Boolean

        ''' <summary>
        ''' Stack of parked threads, with its top at _waitingThreadsIndex.
        ''' </summary>
        Private _waitingThreads() As Thread

        ''' <summary>
        ''' Top of the parked-thread stack, or -1 when none is parked.
        ''' </summary>
        Private _waitingThreadsIndex As Integer = -1

        ''' <summary>
        ''' Aborts all Parallel instances that are executing on the specified thread, and all instances executing on their threads.
        ''' </summary>
        ''' <param name="thread">The thread whose Parallel instances are to be aborted.</param>
        ''' <param name="abortThreadCallback">A callback that's called every time a thread is about to be aborted. Optional.</param>
        Public Shared Sub Abort(ByVal thread As System.Threading.Thread, ByVal abortThreadCallback As Action(Of System.Threading.Thread))
            Dim includedObjects As New HashSet(Of Object)
            Dim threadIsRegistered As Boolean

            ' Collects under _currentParallels. Each thread's Parallels are asked to abort, and
            ' their threads are followed in turn. includedObjects stops the walk from visiting a
            ' thread or instance twice. Example: aborting a thread reaches a Parallel run there,
            ' its workers, and any Parallel whose loop one of those workers runs.
            SyncLock _currentParallels
                threadIsRegistered = _currentParallels.ContainsKey(thread)
                Abort(includedObjects, thread)
            End SyncLock

            Using waitHandle As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.ManualReset)
                Dim doAbort As Boolean = True

                ' Every collected instance is already AbortRequested, so its Abort call only moves
                ' it to Aborted and releases its GC protection.
                System.Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                                  Try
                                                                      For Each item As Object In includedObjects
                                                                          If TypeOf item Is Parallel Then
                                                                              DirectCast(item, Parallel).Abort(abortThreadCallback)
                                                                          ElseIf abortThreadCallback IsNot Nothing AndAlso TypeOf item Is System.Threading.Thread AndAlso (item IsNot thread OrElse threadIsRegistered) Then
                                                                              abortThreadCallback(DirectCast(item, System.Threading.Thread))
                                                                          End If
                                                                      Next
                                                                  Catch ex As Exception
                                                                  Finally
                                                                      SyncLock includedObjects
                                                                          If doAbort Then
                                                                              waitHandle.Set()
                                                                          End If
                                                                      End SyncLock
                                                                  End Try
                                                              End Sub)

                Try
                    waitHandle.WaitOne()
                Finally
                    ' If the wait is cut short, doAbort is cleared under the same lock, so the
                    ' work item never sets the handle after Using has disposed it.
                    SyncLock includedObjects
                        doAbort = False
                    End SyncLock
                End Try
            End Using
        End Sub

        Private Shared Sub Abort(ByVal includedObjects As HashSet(Of Object), ByVal thread As System.Threading.Thread)
            ' Nothing, already visited threads, and threads with no registered Parallel are
            ' skipped. RequestAbort can return Nothing for workers that have not started.
            If thread IsNot Nothing AndAlso includedObjects.Add(thread) AndAlso _currentParallels.ContainsKey(thread) Then
                Dim parallelsForThread As InnerCurrentParallelCollection = _currentParallels.Item(thread)

                For Each item As KeyValuePair(Of Parallel, Integer) In parallelsForThread
                    Abort(includedObjects, item.Key)
                Next
            End If
        End Sub

        Private Shared Sub Abort(ByVal includedObjects As HashSet(Of Object), ByVal instance As Parallel)
            If instance IsNot Nothing AndAlso includedObjects.Add(instance) Then
                For Each thread As System.Threading.Thread In instance.RequestAbort()
                    Abort(includedObjects, thread)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Attempts to stop the current parallel instance cooperatively directly, i.e. without using a Thread.Abort call.
        ''' </summary>
        ''' <param name="abortThreadCallback">A callback that's called every time a thread is about to be aborted. Optional.</param>
        ''' <remarks>Method calls are executed in all threads until all jobs are done. In this time this method is not able to return.</remarks>
        Public Sub Abort(ByVal abortThreadCallback As Action(Of System.Threading.Thread))

            Try

                Dim threadsToAbort As List(Of System.Threading.Thread)

                SyncLock _syncObject
                    ' An unstarted instance has no threads, so it goes straight to AbortRequested
                    ' and, through Finally, to Aborted. A later ExecuteParallel then throws.
                    If Me._state = System.Threading.ThreadState.Unstarted Then
                        Me._state = System.Threading.ThreadState.AbortRequested

                        Exit Sub
                    ElseIf Me._state = System.Threading.ThreadState.Running Then
                        threadsToAbort = RequestAbort()
                    Else
                        ' Instances that are stopping, stopped or already aborting are left alone
                        ' apart from the Finally step.
                        Exit Sub
                    End If
                End SyncLock

                ' The callback runs on a pool thread once for each OS thread that was running a
                ' loop, and this thread waits for all calls to finish. Entries can be Nothing for
                ' workers that had not started.
                If abortThreadCallback IsNot Nothing Then
                    Dim doAbort As Boolean = True

                    Using waitHandle As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.ManualReset)
                        System.Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                                          Try
                                                                              For Each thread As System.Threading.Thread In threadsToAbort
                                                                                  abortThreadCallback(thread)
                                                                              Next
                                                                          Catch ex As Exception
                                                                          Finally
                                                                              SyncLock threadsToAbort
                                                                                  If doAbort Then
                                                                                      waitHandle.Set()
                                                                                  End If
                                                                              End SyncLock
                                                                          End Try
                                                                      End Sub)

                        Try
                            waitHandle.WaitOne()
                        Finally
                            SyncLock threadsToAbort
                                ' Cleared under the lock so the work item never sets the handle
                                ' after Using has disposed it.
                                doAbort = False
                            End SyncLock
                        End Try
                    End Using
                End If
            Finally
                ' The instance is marked Aborted even while threads are still finishing their
                ' current job; the Aborted event waits for them in OnThreadTerminated.
                If Me._state = System.Threading.ThreadState.AbortRequested Then
                    Me._state = System.Threading.ThreadState.Aborted
                End If

                SyncLock _gcProtectedInstances
                    _gcProtectedInstances.Remove(Me)
                End SyncLock
            End Try

            ' Raises Aborted now if every thread has already ended; otherwise the last thread to
            ' stop raises it.
            OnThreadTerminated()
        End Sub

        Private Sub OnThreadTerminated()
            ' Aborted is raised only when every created thread has Aborted or Stopped. Any thread
            ' still running or not yet started defers the event to that thread's OnThreadStop.
            If Me._state = System.Threading.ThreadState.Aborted Then
                SyncLock _syncObject
                    For Each workerThread As Parallel.Thread In Me._threads
                        If workerThread Is Nothing Then
                            Continue For
                        End If

                        Select Case workerThread.ThreadState
                            Case System.Threading.ThreadState.Aborted, System.Threading.ThreadState.Stopped
                            Case Else
                                Exit Sub
                        End Select
                    Next
                End SyncLock

                Try
                    RaiseEvent Aborted(Me, EventArgs.Empty)
                Finally
                    SyncLock _gcProtectedInstances
                        _gcProtectedInstances.Remove(Me)
                    End SyncLock
                End Try
            End If
        End Sub

        Private Function RequestAbort() As List(Of System.Threading.Thread)
            Dim allThreads As New List(Of System.Threading.Thread)

            Me._state = System.Threading.ThreadState.AbortRequested

            SyncLock _syncObject
                For Each thread As Thread In Me._threads
                    If thread Is Nothing Then
                        Continue For
                    End If

                    ' ShutDown with AbortRequested clears the thread's job and wakes it, so loops
                    ' end after their current job. A job already running is not interrupted.
                    Select Case thread.ThreadState
                        Case System.Threading.ThreadState.Running, System.Threading.ThreadState.Unstarted
                            thread.ShutDown(System.Threading.ThreadState.AbortRequested)
                            ' A thread that hasn't started its loop has no system thread yet, so
                            ' Nothing can be added.
                            allThreads.Add(thread.SystemThread)
                    End Select
                Next
            End SyncLock

            Return allThreads
        End Function

        ''' <summary>
        ''' Attempts to stop the thread using an Thread.Abort call.
        ''' </summary>
        ''' <param name="thread">The thread to be aborted.</param>
        ''' <param name="timeout">The time to wait before the method returns if it didn't succeed in aborting the thread.</param>
        ''' <returns>True if the operation is successful, false if not.</returns>
        Public Shared Function SafeAbort(ByVal thread As System.Threading.Thread, Optional ByVal timeout As TimeSpan? = Nothing) As Boolean
            Dim _waitHandle As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.ManualReset)
            Dim _syncObject As New Object

            Try
                ' These locals share names with the instance fields but are separate variables
                ' captured by the lambda. Thread.Abort runs on a pool thread so the caller can
                ' stop waiting after the timeout.
                System.Threading.ThreadPool.QueueUserWorkItem(Sub(sender)
                                                                  Try
                                                                      thread.Abort()
                                                                  Catch ex As Exception
                                                                  Finally
                                                                      SyncLock _syncObject
                                                                          If _waitHandle IsNot Nothing Then
                                                                              _waitHandle.Set()
                                                                          End If
                                                                      End SyncLock
                                                                  End Try
                                                              End Sub)

                ' Without a timeout this returns False at once, without waiting for the abort.
                If timeout IsNot Nothing Then
                    Return _waitHandle.WaitOne(timeout.Value)
                End If

                Return False
            Finally
                ' The handle is disposed and set to Nothing under the lock, so a work item
                ' finishing later skips Set.
                SyncLock _syncObject
                    _waitHandle.Dispose()
                    _waitHandle = Nothing
                End SyncLock
            End Try
        End Function

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed.</param>
        Public Sub ExecuteParallel(ByVal jobAction As Action)
            ExecuteParallel(CType(jobAction, Job), False)
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed.</param>
        ''' <param name="mainThreadRequired">Indicates whether the job must be executed on the main thread rather than on a separate threads.
        ''' Please note that in case you use this feature with a Dispatcher instance, jobs must run on the UI thread.</param>
        Public Sub ExecuteParallel(ByVal jobAction As Action, ByVal mainThreadRequired As Boolean)
            ExecuteParallel(CType(jobAction, Job), mainThreadRequired)
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed, with the first parameter referencing the calling parallel instance.</param>
        Public Sub ExecuteParallel(ByVal jobAction As Action(Of Parallel))
            ExecuteParallel(CType(jobAction, Job), False)
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed, with the first parameter referencing the calling parallel instance.</param>
        ''' <param name="mainThreadRequired">Indicates whether the job must be executed on the main thread rather than on a separate threads.
        ''' Please note that in case you use this feature with a Dispatcher instance, jobs must run on the UI thread.</param>
        Public Sub ExecuteParallel(ByVal jobAction As Action(Of Parallel), ByVal mainThreadRequired As Boolean)
            ExecuteParallel(CType(jobAction, Job), mainThreadRequired)
        End Sub

        ''' <summary>
        ''' Occurs when the Parallel instance is done with all its jobs.
        ''' </summary>
        Public Event Done As EventHandler

        Protected Sub OnDone()
            ' Stopped is set before Done, so handlers see IsDone True and new ExecuteParallel
            ' calls throw.
            _state = System.Threading.ThreadState.Stopped

            Try
                ' On a running dispatcher thread, Done is posted with BeginInvoke, so the handler
                ' runs later on that thread and the stopping thread doesn't wait for it. Handler
                ' exceptions are swallowed. If posting fails, Done is raised on the current thread
                ' instead.
                If _dispatcher IsNot Nothing AndAlso _dispatcher.Thread.ThreadState = System.Threading.ThreadState.Running Then
                    _dispatcher.BeginInvoke(DirectCast(Sub()
                                                           Try
                                                               RaiseEvent Done(Me, Common.CommonFunctions.DefaultEventArgs)
                                                           Catch ex As Exception
                                                           End Try
                                                       End Sub, System.Action))
                Else
                    Try
                        RaiseEvent Done(Me, Common.CommonFunctions.DefaultEventArgs)
                    Catch ex As Exception
                    End Try
                End If
            Catch ex As Exception
                Try
                    RaiseEvent Done(Me, Common.CommonFunctions.DefaultEventArgs)
                Catch ex2 As Exception
                End Try
            End Try

            ' GC protection ends only after Done has been raised or posted.
            SyncLock _gcProtectedInstances
                _gcProtectedInstances.Remove(Me)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed.</param>
        Public Sub ExecuteParallel(Of TArg0)(ByVal jobAction As Job(Of TArg0).IndependentJobAction, ByVal arg0 As TArg0, Optional ByVal mainThreadRequired As Boolean = False)
            ExecuteParallel(Job.CreateSimpleJob(Of TArg0)(jobAction, arg0), mainThreadRequired)
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed.</param>
        Public Sub ExecuteParallel(Of TArg0)(ByVal jobAction As Job(Of TArg0).JobAction, ByVal arg0 As TArg0, Optional ByVal mainThreadRequired As Boolean = False)
            ExecuteParallel(Job.CreateSimpleJob(Of TArg0)(jobAction, arg0), mainThreadRequired)
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed.</param>
        Public Sub ExecuteParallel(Of TArg0, TArg1)(ByVal jobAction As Job(Of TArg0, TArg1).IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, Optional ByVal mainThreadRequired As Boolean = False)
            ExecuteParallel(Job.CreateSimpleJob(Of TArg0, TArg1)(jobAction, arg0, arg1), mainThreadRequired)
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed.</param>
        Public Sub ExecuteParallel(Of TArg0, TArg1)(ByVal jobAction As Job(Of TArg0, TArg1).JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, Optional ByVal mainThreadRequired As Boolean = False)
            ExecuteParallel(Job.CreateSimpleJob(Of TArg0, TArg1)(jobAction, arg0, arg1), mainThreadRequired)
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed.</param>
        Public Sub ExecuteParallel(Of TArg0, TArg1, TArg2)(ByVal jobAction As Job(Of TArg0, TArg1, TArg2).IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, Optional ByVal mainThreadRequired As Boolean = False)
            ExecuteParallel(Job.CreateSimpleJob(Of TArg0, TArg1, TArg2)(jobAction, arg0, arg1, arg2), mainThreadRequired)
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed.</param>
        Public Sub ExecuteParallel(Of TArg0, TArg1, TArg2)(ByVal jobAction As Job(Of TArg0, TArg1, TArg2).JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, Optional ByVal mainThreadRequired As Boolean = False)
            ExecuteParallel(Job.CreateSimpleJob(Of TArg0, TArg1, TArg2)(jobAction, arg0, arg1, arg2), mainThreadRequired)
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed.</param>
        Public Sub ExecuteParallel(Of TArg0, TArg1, TArg2, TArg3)(ByVal jobAction As Job(Of TArg0, TArg1, TArg2, TArg3).IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, Optional ByVal mainThreadRequired As Boolean = False)
            ExecuteParallel(Job.CreateSimpleJob(Of TArg0, TArg1, TArg2, TArg3)(jobAction, arg0, arg1, arg2, arg3), mainThreadRequired)
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed.</param>
        Public Sub ExecuteParallel(Of TArg0, TArg1, TArg2, TArg3)(ByVal jobAction As Job(Of TArg0, TArg1, TArg2, TArg3).JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, Optional ByVal mainThreadRequired As Boolean = False)
            ExecuteParallel(Job.CreateSimpleJob(Of TArg0, TArg1, TArg2, TArg3)(jobAction, arg0, arg1, arg2, arg3), mainThreadRequired)
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed.</param>
        Public Sub ExecuteParallel(Of TArg0, TArg1, TArg2, TArg3, TArg4)(ByVal jobAction As Job(Of TArg0, TArg1, TArg2, TArg3, TArg4).IndependentJobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, ByVal arg4 As TArg4, Optional ByVal mainThreadRequired As Boolean = False)
            ExecuteParallel(Job.CreateSimpleJob(Of TArg0, TArg1, TArg2, TArg3, TArg4)(jobAction, arg0, arg1, arg2, arg3, arg4), mainThreadRequired)
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="jobAction">A delegate to the job to be executed.</param>
        Public Sub ExecuteParallel(Of TArg0, TArg1, TArg2, TArg3, TArg4)(ByVal jobAction As Job(Of TArg0, TArg1, TArg2, TArg3, TArg4).JobAction, ByVal arg0 As TArg0, ByVal arg1 As TArg1, ByVal arg2 As TArg2, ByVal arg3 As TArg3, ByVal arg4 As TArg4, Optional ByVal mainThreadRequired As Boolean = False)
            ExecuteParallel(Job.CreateSimpleJob(Of TArg0, TArg1, TArg2, TArg3, TArg4)(jobAction, arg0, arg1, arg2, arg3, arg4), mainThreadRequired)
        End Sub

        ''' <summary>
        ''' Executes the specifed job in the next available thread from the parallel instance's thread pool.
        ''' </summary>
        ''' <param name="job">A Parallel.Job instance represeting the job to be executed.</param>
        Public Sub ExecuteParallel(ByVal job As Job, Optional ByVal mainThreadRequired As Boolean = False)
            ' A Nothing job is ignored and does not start the instance.
            If job IsNot Nothing Then
                Dim executeThread As Thread

                SyncLock _syncObject
                    ' The first job moves the instance from Unstarted to Running. After it has
                    ' stopped or been aborted, any further job throws ThreadStateException.
                    If Me._state = System.Threading.ThreadState.Unstarted Then
                        Me._state = System.Threading.ThreadState.Running
                    End If

                    If Me._state <> System.Threading.ThreadState.Running Then
                        Throw New System.Threading.ThreadStateException
                    Else
                        If mainThreadRequired Then
                            ' Main-thread jobs run only on _threads(0). It is created here if no
                            ' thread exists yet, or reused if it is parked on top of the stack.
                            ' Otherwise the job waits in its own queue until thread 0 calls
                            ' FetchNextJob.
                            If Me._threadsIndex = -1 Then
                                ' Without _useMainThread, thread 0 is an ordinary worker, and it
                                ' is the one that receives main-thread jobs.
                                executeThread = If(Me._useMainThread, Thread.CreateThread(Me, Me._dispatcher), Thread.CreateThread(Me))
                            ElseIf Me._waitingThreadsIndex >= 0 AndAlso Me._waitingThreads(Me._waitingThreadsIndex) Is Me._threads(0) Then
                                executeThread = Me._waitingThreads(Me._waitingThreadsIndex)
                                Me._waitingThreadsIndex -= 1
                            Else
                                Me._pendingMainThreadJobs.Enqueue(job)

                                Exit Sub
                            End If
                        Else
                            ' Parked threads are reused before new ones are made, most recently
                            ' parked first. This includes thread 0 when it sits on top.
                            If Me._waitingThreadsIndex >= 0 Then
                                executeThread = Me._waitingThreads(Me._waitingThreadsIndex)
                                Me._waitingThreadsIndex -= 1
                            ElseIf Me._threadsIndex = -1 AndAlso Me._useMainThread Then
                                executeThread = Thread.CreateThread(Me, Me._dispatcher)
                            ElseIf Me._threadsIndex < Me._maxThreadsIndex Then
                                executeThread = Thread.CreateThread(Me)
                            Else
                                Me._pendingJobs.Enqueue(job)

                                Exit Sub
                            End If
                        End If
                    End If
                End SyncLock

                If executeThread IsNot Nothing Then
                    ' This is called outside the lock because a main thread's first Execute runs
                    ' its whole loop on the calling thread. The caller does not return until the
                    ' instance stops, and holding the lock meanwhile would block every
                    ' FetchNextJob.
                    executeThread.Execute(job)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Holds the current state.
        ''' </summary>
        Public ReadOnly Property State As System.Threading.ThreadState
            Get
                Return _state
            End Get
        End Property

        ''' <summary>
        ''' Indicates whether or not the first job is executed on the main thread.
        ''' </summary>
        Public ReadOnly Property Synchronous As Boolean
            Get
                Return _useMainThread
            End Get
        End Property
    End Class

End Namespace
