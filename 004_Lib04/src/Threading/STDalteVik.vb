' Runs a delegate on a thread-pool thread and blocks the calling thread until it finishes,
' rethrowing any exception on the caller with its original stack trace. The shared constructor
' picks one behaviour for the process: under a WPF application the wait pumps the dispatcher, with
' open Windows Forms it calls DoEvents, and otherwise it simply polls. Each wait checks the event
' every millisecond, so UI work queued in the meantime keeps being processed between checks.
Imports System.Runtime.ExceptionServices
Imports System.Windows.Threading

Namespace Threading
  Public Class STDalteVik

    Private Class WinFormsHelper
      Inherits STDalteVik

      Public Shared ReadOnly Singleton As New WinFormsHelper()

      Protected Overrides Sub [Await](ewh As System.Threading.EventWaitHandle)
        While Not ewh.WaitOne(1)
          System.Windows.Forms.Application.DoEvents()
        End While
      End Sub
    End Class

    Private Class WPFHelper
      Inherits STDalteVik

      ''' <summary>
      ''' Built through the dispatcher's Invoke, so construction runs on the WPF application's
      ''' dispatcher thread.
      ''' </summary>
      Public Shared ReadOnly Singleton As WPFHelper = System.Windows.Application.Current.Dispatcher.Invoke(Function() New WPFHelper())

      Protected Overrides Sub [Await](ewh As System.Threading.EventWaitHandle)
        Dim _disp_ As Dispatcher = System.Windows.Application.Current.Dispatcher
        While Not ewh.WaitOne(1)
          ' Invoking an empty delegate at Background priority returns only after the dispatcher
          ' has handled pending work of higher priority, such as input and rendering.
          _disp_.Invoke(Sub()
                        End Sub, DispatcherPriority.Background)
        End While
      End Sub
    End Class

    Public Shared ReadOnly Singleton As STDalteVik

    Shared Sub New()
      If Not System.Windows.Application.Current Is Nothing Then
        Singleton = WPFHelper.Singleton
        Return
      End If
      ' This is checked only once, when the class is first used, so the choice does not change if
      ' forms open or close later.
      If System.Windows.Forms.Application.OpenForms.Count > 0 Then
        Singleton = WinFormsHelper.Singleton
        Return
      End If
      Singleton = New STDalteVik()
    End Sub

    Public Sub AsyncAwait(action As System.Action)
      ' Manual reset keeps the handle signalled after the worker sets it, so the polling wait
      ' cannot miss it.
      Using _ewh_ As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.ManualReset)
      Dim _error_ As ExceptionDispatchInfo = Nothing
      System.Threading.ThreadPool.QueueUserWorkItem(Sub()
                                                      Try
                                                        action()
                                                      Catch ex As System.Exception
                                                        _error_ = ExceptionDispatchInfo.Capture(ex)
                                                      Finally
                                                        _ewh_.Set()
                                                      End Try
                                                    End Sub)
      [Await](_ewh_)
      If _error_ IsNot Nothing Then _error_.Throw()
      End Using
    End Sub

    Public Function AsyncAwait(Of TResult)(fnInvoke As System.Func(Of TResult)) As TResult
      ' Starts as the type's default and is written by the pool thread; it is read only after the
      ' event shows the work is done.
      Dim _result_ As TResult = Nothing
      Using _ewh_ As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.ManualReset)
      Dim _error_ As ExceptionDispatchInfo = Nothing
      System.Threading.ThreadPool.QueueUserWorkItem(Sub()
                                                      Try
                                                        _result_ = fnInvoke()
                                                      Catch ex As System.Exception
                                                        _error_ = ExceptionDispatchInfo.Capture(ex)
                                                      Finally
                                                        _ewh_.Set()
                                                      End Try
                                                    End Sub)
      [Await](_ewh_)
      If _error_ IsNot Nothing Then _error_.Throw()
      End Using
      Return _result_
    End Function

    Protected Overridable Sub [Await](ewh As System.Threading.EventWaitHandle)
      While Not ewh.WaitOne(1)
      End While
    End Sub

  End Class
End Namespace
