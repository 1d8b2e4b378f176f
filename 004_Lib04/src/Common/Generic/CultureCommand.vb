' Runs ExecuteCore on one dedicated worker thread whose culture is set from the constructor
' argument, so results that depend on culture do not depend on the caller's thread. The
' constructor starts the worker and waits up to one second for Run to clear _busy and signal
' _ewhExecute. After that, each Execute hands its parameters over through shared fields, sets
' _ewhRun, and blocks on _ewhExecute until Run has stored a result or an exception. _syncRoot lets
' only one call run at a time, and Dispose ends the loop by clearing _stayAlive and waking the
' worker.
Option Strict On

Imports System.Globalization

Namespace Common.Generic
    Public MustInherit Class CultureCommand(Of TParameter, TResult)
        Implements IDisposable

#Region "private constants"

#End Region

#Region "private variables"
        ''' <summary>
        ''' Wakes the worker for one call or for shutdown; being auto-reset, each Set releases a
        ''' single wait.
        ''' </summary>
        Private ReadOnly _ewhRun As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.AutoReset)
        ''' <summary>
        ''' Signalled by the worker once at startup and after each finished call; Execute resets it
        ''' before waking the worker.
        ''' </summary>
        Private ReadOnly _ewhExecute As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.AutoReset)
        ''' <summary>
        ''' Written by the worker when ExecuteCore fails and by Execute in the busy case, then read
        ''' back by Execute after the wait.
        ''' </summary>
        Protected _lastException As Exception
        Private _lastResult As TResult
        Private _milliseconds As Integer
        Private _parameter() As TParameter
        Private _stayAlive As Boolean = True
        Private _syncRoot As New Object
        Protected _thread As System.Threading.Thread
        ''' <summary>
        ''' When False, failures are reported only through _lastException, and Execute returns the
        ''' default of TResult.
        ''' </summary>
        Private _throwException As Boolean

#End Region

#Region "constructor"
        Sub New(culture As CultureInfo,
                throwException As Boolean)
            _throwException = throwException
            _thread = New System.Threading.Thread(AddressOf Run)
            If culture IsNot Nothing Then
                _thread.CurrentCulture = culture
            End If
            _thread.Start()
            ' Waiting lets Run clear _busy first; if startup takes longer than a second, an
            ' Execute made meanwhile reports busy instead of blocking.
            _ewhExecute.WaitOne(1000)
        End Sub

        Sub New(culture As CultureInfo,
                milliseconds As Integer,
                throwException As Boolean)
            Me.New(culture, throwException)
            ' Zero or a negative value makes Execute wait without a time limit.
            _milliseconds = milliseconds
        End Sub

#End Region

#Region "destructor"
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    ' Cleared before the Set so the woken worker sees it and leaves its loop
                    ' instead of running ExecuteCore again.
                    _stayAlive = False
                    _ewhRun.Set()
                    ' No Join: a worker still in a timed-out ExecuteCore ends on the closed handles,
                    ' and Run swallows that.
                    _ewhRun.Close()
                    _ewhExecute.Close()
                End If
            End If
            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

#Region "public properties"
        Private disposedValue As Boolean

        Private _busy As Boolean = True

        Public ReadOnly Property Busy() As Boolean
            Get
                ' Also True after Dispose, because _stayAlive is then False.
                Return _busy OrElse Not _stayAlive
            End Get
        End Property
#End Region

#Region "public methods"
        Public Function Execute(ParamArray parameter() As TParameter) As TResult
            SyncLock _syncRoot
                If _busy Then
                    ' Other callers queue on _syncRoot, so this path is normally reached only
                    ' before Run has cleared _busy at startup; the error is recorded even when it
                    ' is not thrown.
                    Dim ex As Exception = Exception.CreateException("Object is busy", Nothing)
                    _lastException = ex
                    If _throwException Then
                        Throw ex
                    Else
                        Return Nothing
                    End If
                End If
                _busy = True
                _lastException = Nothing
                _lastResult = Nothing
                _parameter = parameter
                ' Reset drops a stale signal, such as the startup one when the constructor's wait
                ' timed out, so the wait below belongs to this call.
                _ewhExecute.Reset()
                _ewhRun.Set()
                ' With a positive timeout, the values held when the wait gives up are returned; if
                ' ExecuteCore needs 2 seconds and _milliseconds is 500, the caller gets the
                ' default of TResult and no error.
                If _milliseconds > 0 Then
                    _ewhExecute.WaitOne(_milliseconds)
                Else
                    _ewhExecute.WaitOne()
                End If
                Dim result As TResult = _lastResult
                Dim lastException As Exception = _lastException
                _busy = False
                If lastException IsNot Nothing AndAlso _throwException Then
                    Throw lastException
                End If
                Return result
            End SyncLock
        End Function
#End Region

#Region "private methods"
        Protected MustOverride Function ExecuteCore(ParamArray parameter() As TParameter) As TResult

        ''' <summary>
        ''' Worker loop: each wake-up from _ewhRun runs ExecuteCore once with the parameters Execute
        ''' stored, then signals _ewhExecute.
        ''' </summary>
        Private Sub Run()
            Try
                SyncLock _syncRoot
                    ' Cleared under _syncRoot so it cannot interleave with an Execute that is
                    ' checking _busy.
                    _busy = False
                End SyncLock
                _ewhExecute.Set()
                Do While _ewhRun.WaitOne
                    If Not _stayAlive Then
                        Exit Do
                    End If
                    Try
                        _lastResult = ExecuteCore(_parameter)
                    Catch ex As Exception
                        ' The failure stays on the worker and Execute rethrows it on the caller's
                        ' thread when _throwException is set.
                        _lastException = ex
                    End Try
                    _ewhExecute.Set()
                Loop
            Catch ex As Exception
            End Try
        End Sub
#End Region
    End Class
End Namespace
