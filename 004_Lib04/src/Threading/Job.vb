' Runs an assigned delegate on one dedicated background thread, which sleeps on an auto-reset
' event until Action or Cancel is set. In timer mode the worker only restarts a 300 ms one-shot
' timer, so the delegate runs on the timer's callback thread once assignments stop arriving.
' Otherwise the worker invokes the delegate directly. Setting Cancel to True ends the loop and
' closes the event.
Option Strict On
Option Infer Off
Option Explicit On

Imports System.Threading
Imports System.Timers

Namespace Threading
  Public Class Job

    Private _ewh As EventWaitHandle
    Private _thread As Thread
    Private _timerEnabled As Boolean
    Private _timer As System.Timers.Timer
    Private _action As System.Action
    Private _cancel As Boolean

    Public Sub New()
      _ewh = New EventWaitHandle(initialState:=False, mode:=EventResetMode.AutoReset)
      _thread = New Thread(AddressOf Run)
      _timerEnabled = False
      ' AutoReset False makes each start fire Elapsed once, and Stop followed by Start begins the
      ' 300 ms count again.
      _timer = New System.Timers.Timer(interval:=300) With {.AutoReset = False}
      _cancel = False
      _thread.Start()
    End Sub

    Public Sub New(timerEnabled As Boolean)
      Me.New()
      _timerEnabled = timerEnabled
      If timerEnabled Then
        AddHandler _timer.Elapsed, Sub(sender As Object, e As System.Timers.ElapsedEventArgs) DoAction()
      End If
    End Sub

    Private Sub Run()
      Try
        Do
          'wait for event
          _ewh.WaitOne()
          'do action
          If Not Cancel Then
            If _timerEnabled = False Then
              Try
                DoAction()
              Catch
                ' A failing action does not end the worker; later assignments still run.
              End Try
            Else
              _timer.Start()
            End If
          End If
        Loop Until Cancel
        ' Once the handle is closed, later Action or Cancel sets reach SignalWorker and land in
        ' its ObjectDisposedException catch.
        _ewh.Close()
      Catch
      End Try
    End Sub

    Private Sub DoAction()
      _timer.Stop()
      _action?.Invoke()
    End Sub

    Private Sub SignalWorker()
      Try
        _ewh.Set()
      Catch ex As System.ObjectDisposedException
        ' The worker has ended and closed the handle; there is nothing left to wake.
      End Try
    End Sub

    Public Property Action As System.Action
      Get
        Return _action
      End Get
      Set(value As System.Action)
        _action = value
        ' Stopping here drops a pending timed run until the worker restarts the timer for the new
        ' value.
        _timer.Stop()
        SignalWorker()
      End Set
    End Property

    Public Property Cancel As Boolean
      Get
        Return _cancel
      End Get
      Set(value As Boolean)
        _cancel = value
        SignalWorker()
      End Set
    End Property

  End Class
End Namespace
