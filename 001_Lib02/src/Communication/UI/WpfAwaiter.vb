Imports System.Windows.Threading
Imports System.Threading

Namespace Communication.UI

''' <summary>
''' Allows the UI to perform UI events without hanging
''' <remarks>Should be used instead of "Thread.Sleep()"</remarks>
''' </summary>
Public Class WpfAwaiter
    Inherits UIAwaiter

    Public Shared ReadOnly Instance As New WpfAwaiter()

    Private Shared ReadOnly _emptyAction As Action = Sub()
                                                     End Sub

    Private Sub New()

        MyBase.New(True) ' WPF does support DoEvents() of sorts

    End Sub

    Protected Overrides Sub DoEvents()

        Try

            ' Invoking an empty action at Background priority makes the dispatcher first run
            ' queued work of higher priority, such as input and rendering. Any exception is
            ' discarded.
            Dispatcher.CurrentDispatcher?.Invoke(_emptyAction, DispatcherPriority.Background)

        Catch

        End Try


    End Sub

End Class

End Namespace
