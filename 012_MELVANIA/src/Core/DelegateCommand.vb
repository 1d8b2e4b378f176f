' An ICommand that forwards Execute and CanExecute to delegates supplied at construction. The
' execute delegate is required, while a missing canExecute predicate leaves the command always
' enabled. CanExecuteChanged fires only when RaiseCanExecuteChanged is called, either on an
' instance or through the shared overloads, which skip any command that is not a DelegateCommand.
Imports System.Windows.Input
Namespace Core

    Public Class DelegateCommand
        Implements ICommand


        ''' <summary>
        ''' This constructor leaves ExecuteDelegate as Nothing. A subclass that uses it must assign
        ''' the field or override Execute before Execute is called.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(execute As Action(Of Object))
            Me.New()
            If execute Is Nothing Then
                Throw New ArgumentNullException("execute")
            End If
            ExecuteDelegate = execute
        End Sub

        Public Sub New(execute As Action(Of Object), canExecute As Predicate(Of Object))
            Me.New(execute)
            CanExecuteDelegate = canExecute
        End Sub

        Public Event CanExecuteChanged(ByVal sender As Object, ByVal e As EventArgs) Implements ICommand.CanExecuteChanged

        Protected Sub OnCanExecuteChanged(ByVal e As EventArgs)
            RaiseEvent CanExecuteChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub RaiseCanExecuteChanged()
            OnCanExecuteChanged(EventArgs.Empty)
        End Sub

        Public Shared Sub RaiseCanExecuteChanged(ByVal command As ICommand)
            ' TryCast yields Nothing for other ICommand types and for Nothing, and ?. then turns
            ' the call into a no-op.
            TryCast(command, DelegateCommand)?.RaiseCanExecuteChanged()
        End Sub

        Public Shared Sub RaiseCanExecuteChanged(ByVal ParamArray commands() As ICommand)
            ' A null array is ignored. Null entries pass to the single-command overload, which
            ' ignores them.
            If commands Is Nothing Then Return
            For Each item In commands
                RaiseCanExecuteChanged(item)
            Next
        End Sub

        Protected ExecuteDelegate As Action(Of Object)

        Public Overridable Sub Execute(ByVal parameter As Object) Implements ICommand.Execute
            ExecuteDelegate.Invoke(parameter)
        End Sub

        Protected CanExecuteDelegate As Predicate(Of Object)

        Public Overridable Function CanExecute(ByVal parameter As Object) As Boolean Implements ICommand.CanExecute
            If CanExecuteDelegate Is Nothing Then
                Return True
            End If
            Return CanExecuteDelegate(parameter)
        End Function

    End Class

End Namespace
