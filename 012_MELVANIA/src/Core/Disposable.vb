' Disposes objects and clears the caller's reference. The plain form lets exceptions propagate,
' and the Try forms catch an exception from Dispose, log it through Logger and report failure,
' optionally handing the exception back or rethrowing it. The overloads funnel into one private
' TryDispose, taking the rethrow default from DefaultThrowExceptionValue. A generic wrapper class
' holds one IDisposable and disposes it along with itself unless told not to.
Imports MELVANIA.Diagnostics.Logging

Namespace Core
    Public Class Disposable

        ''' <summary>
        ''' If Dispose throws, the exception propagates and the reference is left unchanged.
        ''' </summary>
        Public Shared Sub DisposeAndReset(Of T As {IDisposable})(ByRef disposable As T)
            disposable?.Dispose()
            disposable = Nothing
        End Sub


        ''' <summary>
        ''' Used by every overload without a throwException argument; False means failures are
        ''' logged and reported only through the return value.
        ''' </summary>
        Public Shared ReadOnly DefaultThrowExceptionValue As Boolean = False

        Public Shared Function TryDisposeAndReset(Of T As {IDisposable})(ByRef disposable As T) As Boolean
            Return TryDisposeAndReset(disposable, DefaultThrowExceptionValue)
        End Function

        Public Shared Function TryDisposeAndReset(Of T As {IDisposable})(ByRef disposable As T, throwException As Boolean) As Boolean
            Return TryDisposeAndReset(disposable, Nothing, throwException)
        End Function

        Public Shared Function TryDisposeAndReset(Of T As {IDisposable})(ByRef disposable As T, ByRef exception As Exception) As Boolean
            Return TryDisposeAndReset(disposable, exception, DefaultThrowExceptionValue)
        End Function

        ''' <summary>
        ''' The reference is cleared only after a successful dispose, so an item that failed stays
        ''' reachable for a later attempt; a Nothing reference counts as success.
        ''' </summary>
        Private Shared Function TryDisposeAndReset(Of T As {IDisposable})(ByRef disposable As T, ByRef exception As Exception, throwException As Boolean) As Boolean
            If TryDispose(disposable, exception, throwException) = True Then
                disposable = Nothing
                Return True
            Else
                Return False
            End If
        End Function


        Public Shared Function TryDispose(ByVal disposable As IDisposable) As Boolean
            Return TryDispose(disposable, DefaultThrowExceptionValue)
        End Function

        Public Shared Function TryDispose(ByVal disposable As IDisposable, throwException As Boolean) As Boolean
            Return TryDispose(disposable, Nothing, throwException)
        End Function

        Public Shared Function TryDispose(ByVal disposable As IDisposable, ByRef exception As Exception) As Boolean
            Return TryDispose(disposable, exception, DefaultThrowExceptionValue)
        End Function

        ''' <summary>
        ''' Returns True for Nothing because there is nothing to dispose. Overloads that pass
        ''' Nothing for exception discard the caught exception, and when throwException is True
        ''' nothing is logged.
        ''' </summary>
        Private Shared Function TryDispose(ByVal disposable As IDisposable, ByRef exception As Exception, throwException As Boolean) As Boolean
            Try
                disposable?.Dispose()
                Return True
            Catch ex As Exception
                exception = ex
                If throwException Then Throw
                Logger.Log(ex)
            End Try
            Return False
        End Function


        Public Shared Function TryDispose(ByVal disposable As Object) As Boolean
            Return TryDispose(disposable, DefaultThrowExceptionValue)
        End Function

        ''' <summary>
        ''' Unlike the IDisposable overloads, Nothing or an object that is not IDisposable returns
        ''' False without any dispose attempt.
        ''' </summary>
        Public Shared Function TryDispose(ByVal disposable As Object, throwException As Boolean) As Boolean
            Dim disposableItem = TryCast(disposable, IDisposable)
            If disposableItem IsNot Nothing Then
                Return TryDispose(disposableItem, throwException)
            End If
            Return False
        End Function

        Public Shared Function TryDisposeAndReset(ByRef disposable As Object) As Boolean
            Return TryDisposeAndReset(disposable, DefaultThrowExceptionValue)
        End Function

        ''' <summary>
        ''' Clears the reference whether or not disposing succeeded, unlike the generic
        ''' TryDisposeAndReset.
        ''' </summary>
        Public Shared Function TryDisposeAndReset(ByRef disposable As Object, throwException As Boolean) As Boolean
            Dim result = TryDispose(disposable, throwException)
            disposable = Nothing
            Return result
        End Function

        Public Shared Sub ThrowObjectDisposedException(Of T)(ByVal item As T)
            ' The name comes from the type argument T inferred at the call site, not from the
            ' runtime type of item.
            Throw New ObjectDisposedException(GetType(T).FullName)
        End Sub


    End Class


    <DebuggerDisplay("Item={Item}, DisposeItem={DisposeItem}")>
    Public Class Disposable(Of T As {IDisposable})
        Implements IDisposable

        Private disposedValue As Boolean

        ''' <summary>
        ''' disposedValue turns a second call into a no-op. The item is disposed only on an explicit
        ''' Dispose with DisposeItem set, but the reference is dropped on every first call, so Item
        ''' reads as Nothing afterwards.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not disposedValue Then
                If disposing AndAlso DisposeItem Then
                    Item?.Dispose()
                End If
                _Item = Nothing
            End If
            disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
        End Sub

        Public Sub New(item As T)
            ' By default the wrapper owns the item and disposes it with itself.
            MyClass.New(item, True)
        End Sub

        Public Sub New(item As T, disposeItem As Boolean)
            _Item = item
            Me.DisposeItem = disposeItem
        End Sub

        Private _Item As T

        Public ReadOnly Property Item As T
            Get
                Return _Item
            End Get
        End Property

        ''' <summary>
        ''' Can be changed after construction; its value at the time of Dispose decides.
        ''' </summary>
        Public Property DisposeItem As Boolean

    End Class
End Namespace
