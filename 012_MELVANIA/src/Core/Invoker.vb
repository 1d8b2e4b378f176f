' Runs a delegate up to a given number of times, retrying after any exception with a fixed pause,
' and never lets the exception escape. Each failure is logged as a warning through Logger; after
' the last failure a Sub just returns and a Function returns Nothing. The overloads that take
' arguments wrap the call in a lambda and delegate to the two core loops, so the same captured
' arguments are reused on every try. HandleInvokeException does the logging and waiting for both
' loops.
Imports MELVANIA.Diagnostics.Logging

Namespace Core
    Public Class Invoker

        ''' <summary>
        ''' Any count below 1, including 0 or a negative number, still runs the delegate once.
        ''' </summary>
        Private Shared Function TriesValidation(tries As Integer) As Integer
            If tries < 1 Then Return 1
            Return tries
        End Function

        Public Shared Sub TryInvoke(action As Action, Optional tries As Integer = 1, Optional tryDelay As TimeSpan = Nothing)
            tries = TriesValidation(tries)
            Dim count As Integer = 0

            ' Example: with tries = 3 and two failures, count becomes 1 and then 2 with a wait
            ' after each, and the third call succeeds and sets count to 3 to leave the loop. A
            ' Nothing action fails inside the Try with NullReferenceException and is retried like
            ' any other failure.
            Do
                Try
                    action.Invoke()
                    count = tries
                Catch ex As Exception
                    count += 1
                    HandleInvokeException(count, tries, tryDelay, ex)
                End Try
            Loop While count < tries

        End Sub

        Public Shared Sub TryInvoke(Of T)(action As Action(Of T), arg As T, Optional tries As Integer = 1, Optional tryDelay As TimeSpan = Nothing)
            TryInvoke(Sub() action.Invoke(arg), tries, tryDelay)
        End Sub

        Public Shared Sub TryInvoke(Of T1, T2)(action As Action(Of T1, T2), arg1 As T1, arg2 As T2, Optional tries As Integer = 1, Optional tryDelay As TimeSpan = Nothing)
            TryInvoke(Sub() action.Invoke(arg1, arg2), tries, tryDelay)
        End Sub

        Public Shared Sub TryInvoke(Of T1, T2, T3)(action As Action(Of T1, T2, T3), arg1 As T1, arg2 As T2, arg3 As T3, Optional tries As Integer = 1, Optional tryDelay As TimeSpan = Nothing)
            TryInvoke(Sub() action.Invoke(arg1, arg2, arg3), tries, tryDelay)
        End Sub

        Public Shared Function TryInvoke(Of RT)(func As Func(Of RT), Optional tries As Integer = 1, Optional tryDelay As TimeSpan = Nothing) As RT
            tries = TriesValidation(tries)
            Dim result As RT
            Dim count As Integer = 0

            Do
                Try
                    result = func.Invoke()
                    count = tries
                Catch ex As Exception
                    count += 1
                    ' Ensures the default value of RT is returned when every try fails.
                    result = Nothing
                    HandleInvokeException(count, tries, tryDelay, ex)
                End Try
            Loop While count < tries

            Return result
        End Function

        Public Shared Function TryInvoke(Of T, RT)(func As Func(Of T, RT), arg As T, Optional tries As Integer = 1, Optional tryDelay As TimeSpan = Nothing) As RT
            Return TryInvoke(Function() func.Invoke(arg), tries, tryDelay)
        End Function

        Public Shared Function TryInvoke(Of T1, T2, RT)(func As Func(Of T1, T2, RT), arg1 As T1, arg2 As T2, Optional tries As Integer = 1, Optional tryDelay As TimeSpan = Nothing) As RT
            Return TryInvoke(Function() func.Invoke(arg1, arg2), tries, tryDelay)
        End Function

        Public Shared Function TryInvoke(Of T1, T2, T3, RT)(func As Func(Of T1, T2, T3, RT), arg1 As T1, arg2 As T2, arg3 As T3, Optional tries As Integer = 1, Optional tryDelay As TimeSpan = Nothing) As RT
            Return TryInvoke(Function() func.Invoke(arg1, arg2, arg3), tries, tryDelay)
        End Function


        ''' <summary>
        ''' The compiler fills the caller-info parameters at the call inside TryInvoke, so the log
        ''' names TryInvoke and this file rather than the code that called TryInvoke.
        ''' </summary>
        Private Shared Sub HandleInvokeException(currentTry As Integer, tries As Integer, tryDelay As TimeSpan, exception As Exception,
                                                  <Runtime.CompilerServices.CallerMemberName> Optional callerMemberName As String = Nothing,
                                                  <Runtime.CompilerServices.CallerFilePath> Optional callerFilePath As String = Nothing,
                                                  <Runtime.CompilerServices.CallerLineNumber> Optional callerLineNumber As Integer = 0)
            Dim msg As String = String.Format("Invoke failed! Try: {0} of {1}.", currentTry, tries)
            ' There is no wait after the final try. A tryDelay left as Nothing is TimeSpan.Zero,
            ' so retries follow immediately.
            Dim notLastTry As Boolean = currentTry < tries
            If notLastTry Then
                msg &= String.Format(" Waiting for {0} seconds.", tryDelay.TotalSeconds)
            End If
            Logger.Log(msg, exception, LogLevel.Warn, "Invoker", callerMemberName, callerFilePath, callerLineNumber)
            If notLastTry Then
                Threading.Thread.Sleep(tryDelay)
            End If
        End Sub

    End Class
End Namespace
