' A DelegateCommand that never lets exceptions from its delegates escape. Execute and CanExecute
' catch every exception and pass it to ErrorHandling. That method raises ExecuteError or
' CanExecuteError and logs the exception only if no handler sets Handled. A CanExecute that throws
' reports the command as disabled.
Imports System.Windows.Input
Imports MELVANIA.Diagnostics.Logging
Namespace Core

    Public Class SecureDelegateCommand
        Inherits DelegateCommand

        Protected Sub New()
        End Sub

        Public Sub New(ByVal execute As Action(Of Object))
            MyBase.New(execute)
        End Sub

        Public Sub New(ByVal execute As Action(Of Object), ByVal canExecute As Predicate(Of Object))
            MyBase.New(execute, canExecute)
        End Sub

        Public Sub New(ByVal command As ICommand)
            ' Wrapping another command's methods means its exceptions are caught as well. Its
            ' CanExecuteChanged is not relayed, so RaiseCanExecuteChanged must be called on this
            ' wrapper.
            Me.New(AddressOf command.Execute, AddressOf command.CanExecute)
        End Sub

        Public Event ExecuteError As EventHandler(Of ErrorEventArgs)

        Protected Sub OnExecuteError(ByVal e As ErrorEventArgs)
            RaiseEvent ExecuteError(Me, e)
        End Sub

        Public Event CanExecuteError As EventHandler(Of ErrorEventArgs)

        Protected Sub OnCanExecuteError(ByVal e As ErrorEventArgs)
            RaiseEvent CanExecuteError(Me, e)
        End Sub

        Public Overrides Sub Execute(ByVal parameter As Object)
            Try
                MyBase.Execute(parameter)
            Catch ex As Exception
                ErrorHandling(ex, AddressOf OnExecuteError)
            End Try
        End Sub

        Public Overrides Function CanExecute(ByVal parameter As Object) As Boolean
            Try
                Return MyBase.CanExecute(parameter)
            Catch ex As Exception
                ErrorHandling(ex, AddressOf OnCanExecuteError)
            End Try
            ' This line is reached only after an exception, so a throwing predicate leaves the
            ' command disabled.
            Return False
        End Function

        Private Sub ErrorHandling(ByVal ex As Exception, ByVal onEventAction As Action(Of ErrorEventArgs))
            Dim e As New ErrorEventArgs(ex)

            ' Handlers run before logging so that they can mark the error Handled, and setting
            ' Handled skips the Logger.Log call.
            onEventAction.Invoke(e)

            If Not e.Handled Then
                Logger.Log(ex)
            End If
        End Sub
    End Class

End Namespace
