' Runs queued actions one at a time, in the order they were added, on a single background worker
' thread, and returns each caller a GUID string that identifies its action. Pending actions live
' in a queue of identifiers plus a dictionary from identifier to delegate, both guarded by
' _syncObject, and an auto-reset event wakes the worker when work arrives. An action can be
' throttled so it waits while machine-wide or process processor time is above a limit. Abort drops
' a pending action, or restarts the worker if that action is running. The shared constructor
' primes the counters, starts the worker and aborts it when a Windows Forms or WPF application
' exits.
Imports System.Diagnostics
Imports System.IO
Imports System.Threading

Namespace Common
    Public Class AsyncActionQueue
        Public Sub New
        End Sub

        ''' <summary>
        ''' A rate counter's first NextValue has nothing to compare against and reads 0, so one
        ''' sample is taken here. If a counter cannot be created or read, its field stays Nothing,
        ''' the matching property reports 0 and throttling against it never waits.
        ''' </summary>
        Shared Sub New
            Try
                _cpuProcessorTimeCounter = GetCPUProcessorTimeCounter
                _cpuProcessorTimeCounter.NextValue
            Catch
                _cpuProcessorTimeCounter = Nothing
            End Try

            Try
                _processProcessorTimeCounter = GetProcessProcessorTimeCounter
                _processProcessorTimeCounter.NextValue
            Catch
                _processProcessorTimeCounter = Nothing
            End Try

            ThreadStart()
            ' Current is Nothing outside a WPF application, and then only the Windows Forms exit
            ' is hooked. Where WPF is not installed (Mono) the WPF hook is skipped.
            Try
                HookWPFApplicationExit()
            Catch ex As IO.FileNotFoundException
            End Try
            AddHandler Windows.Forms.Application.ApplicationExit, AddressOf WinFormsApplication_Exit
        End Sub

        Public Shared ReadOnly Property CPUProcessorTime As Single
            Get
                Return If(_cpuProcessorTimeCounter Is Nothing, 0, _cpuProcessorTimeCounter.NextValue)
            End Get
        End Property
        
        Public Shared Function GetCPUProcessorTimeCounter As PerformanceCounter
            Return GetPerformanceCounter("Processor", "% Processor Time", "_Total")
        End Function

        Public Shared ReadOnly Property ProcessProcessorTime As Single
            Get
                Return If(_processProcessorTimeCounter Is Nothing, 0, _processProcessorTimeCounter.NextValue)
            End Get
        End Property

        Public Shared Function GetProcessProcessorTimeCounter As PerformanceCounter
            ' The process instance name is the application name without its extension, so
            ' "MyApp.exe" gives "MyApp".
            Return GetPerformanceCounter("Process", "% Processor Time", Path.GetFileNameWithoutExtension(AppDomain.CurrentDomain.SetupInformation.ApplicationName))
        End Function
        
        Public Shared Function GetPerformanceCounter(categoryName As String, indicatorName As String, instanceName As String) As PerformanceCounter
            Return New PerformanceCounter With {
                .CategoryName = categoryName,
                .CounterName = indicatorName,
                .InstanceName = instanceName
            }
        End Function

        ''' <summary>
        ''' If the action is still pending, only its delegate is removed; its identifier stays
        ''' queued and SetCurrentAction skips it. If it is running, the worker is aborted and
        ''' replaced, and the event is set so the new worker drains what remains. An unknown
        ''' identifier changes nothing.
        ''' </summary>
        Public Shared Sub Abort(actionIdentifier As String)
            SyncLock _syncObject
                If Not _actions.Remove(actionIdentifier) Then
                    If _currentActionIdentifier = actionIdentifier Then
                        Try
                            _thread.Abort()
                        Finally
                            _thread = Nothing
                            ThreadStart()
                            If _actionIdentifiers.Count > 0 Then _ewh.Set()
                        End Try
                    End If
                End If
            End SyncLock
        End Sub

        Public Shared Function AddAction(command As Action) As String
            Return AddAction(command, 0, 0, 0)
        End Function

        ''' <summary>
        ''' When both limits are 0 or the timeout is 0, the action is queued unwrapped. The returned
        ''' identifier is 32 hex digits with no dashes.
        ''' </summary>
        Public Shared Function AddAction(command As Action, maxCPUUsage As Single, maxProcessUsage As Single, millisecondsTimeout As Integer) As String
            Dim commandIdentifier As String = Guid.NewGuid.ToString("N")

            AddAction(command, commandIdentifier, maxCPUUsage, maxProcessUsage, millisecondsTimeout, True)

            Return commandIdentifier
        End Function

        Private Shared Sub AddAction(command As Action, commandIdentifier As String, maxCPUUsage As Single, maxProcessUsage As Single, millisecondsTimeout As Integer, triggerRun As Boolean)
            SyncLock _syncObject
                ' The wrapper polls the counters and runs the action only once every positive
                ' limit is satisfied. A limit of 0 or below disables that check.
                If (maxCPUUsage > 0 OrElse maxProcessUsage > 0) AndAlso millisecondsTimeout > 0 Then
                    Dim queuedCommand As Action = command
                    command = Sub()
                                  Do While If(maxCPUUsage <= 0, False, CPUProcessorTime > maxCPUUsage) OrElse
                                      If(maxProcessUsage <= 0, False, ProcessProcessorTime > maxProcessUsage)
                                      
                                      ' A signal during the wait means another action was added.
                                      ' The wrapper yields: it queues a plain wait of one timeout,
                                      ' then requeues itself under the same identifier so Abort
                                      ' still finds it. For example, with A throttled and B added,
                                      ' B runs, then the wait, then A retries. triggerRun is False
                                      ' because the worker is already draining the queue.
                                      If _ewh.WaitOne(millisecondsTimeout) Then
                                          AddAction(Sub() _ewh.WaitOne(millisecondsTimeout), Guid.NewGuid.ToString("N"), 0, 0, 0, False)
                                          AddAction(queuedCommand, _currentActionIdentifier, maxCPUUsage, maxProcessUsage, millisecondsTimeout, False)
                                          Return
                                      End If
                                  Loop
                                  queuedCommand.Invoke()
                              End Sub
                End If
                
                _actionIdentifiers.Enqueue(commandIdentifier)
                _actions.Add(commandIdentifier, command)
                
                If triggerRun Then _ewh.Set()
            End SyncLock
        End Sub

        ''' <summary>
        ''' Each wake drains the whole queue before the worker waits again. An exception thrown by
        ''' one action does not stop the actions behind it. The outer handler ends the loop when the
        ''' thread is aborted.
        ''' </summary>
        Private Shared Sub Run
            Try
                Do
                    _ewh.WaitOne
                    SetCurrentAction
                    Do While Not _currentAction Is Nothing
                        Try
                            _currentAction.Invoke
                        Catch
                        End Try
                        SetCurrentAction
                    Loop
                Loop
            Catch
            End Try
        End Sub

        ''' <summary>
        ''' Identifiers whose delegate was removed by Abort are discarded here. When the queue
        ''' empties, both current fields become Nothing, which ends Run's inner loop.
        ''' </summary>
        Private Shared Sub SetCurrentAction
            SyncLock _syncObject
                Do While _actionIdentifiers.Count > 0
                    _currentActionIdentifier = _actionIdentifiers.Dequeue
                    If _actions.ContainsKey(_currentActionIdentifier) Then
                        _currentAction = _actions(_currentActionIdentifier)
                        _actions.Remove(_currentActionIdentifier)
                        Return
                    End If
                Loop
                _currentActionIdentifier = Nothing
                _currentAction = Nothing
            End SyncLock
        End Sub

        Private Shared Sub ThreadStart
            If _thread IsNot Nothing Then _thread.Abort

            ' The worker is a background thread, so it does not keep the process alive on its own.
            _thread = New Thread(AddressOf Run)
            _thread.IsBackground = True
            _thread.Start
        End Sub
        
        Private Shared Sub WinFormsApplication_Exit(sender As Object, e As Global.System.EventArgs)
            ' The field is cleared before the abort, so later code sees no worker even if Abort
            ' throws.
            Dim runningThread As Thread = _thread

            _thread = Nothing
            If runningThread IsNot Nothing Then runningThread.Abort
        End Sub

        ''' <summary>
        ''' No inlining keeps the WPF types out of the shared constructor's body, so a missing WPF
        ''' assembly fails only at this call, where the FileNotFoundException is caught.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
        Private Shared Sub HookWPFApplicationExit()
            If Windows.Application.Current IsNot Nothing Then AddHandler Windows.Application.Current.Exit, AddressOf WPFApplication_Exit
        End Sub

        Private Shared Sub WPFApplication_Exit(sender As Object, e As System.Windows.ExitEventArgs)
            WinFormsApplication_Exit(sender, e)
        End Sub

        Private Shared _cpuProcessorTimeCounter As PerformanceCounter
        Private Shared _currentAction As Action
        Private Shared _currentActionIdentifier As String
        Private Shared _thread As Thread
        ''' <summary>
        ''' Auto-reset means one Set releases one wait. Several adds before the worker waits
        ''' collapse into one wake, which is enough because Run drains everything queued.
        ''' </summary>
        Private Shared _ewh As New EventWaitHandle(False, EventResetMode.AutoReset)
        Private Shared _actionIdentifiers As New Queue(Of String)
        Private Shared _actions As New Dictionary(Of String, Action)
        Private Shared _processProcessorTimeCounter As PerformanceCounter
        Private Shared _syncObject As New Object
    End Class
End Namespace
