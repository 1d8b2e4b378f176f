Imports MELVANIA.Diagnostics.Logging

''' <summary>
''' Shares its name with the framework type, so System.Threading.CancellationTokenSource is
''' always written out in full here.
''' </summary>
Public Class CancellationTokenSource
   Private Const DefaultThrowExceptionValue As Boolean = False

   ''' <summary>
   ''' Only callback failures (AggregateException) and disposal are caught; with throwException
   ''' False they are logged and swallowed, and any other exception propagates.
   ''' </summary>
   Private Shared Sub TryCancelCore(ByVal cts As System.Threading.CancellationTokenSource, ByVal throwException As Boolean)
      Try
         'Defensive coding is always good.
         cts?.Cancel()
      Catch ex As AggregateException
         If throwException Then Throw
         Logger.Log(ex, Nothing, NameOf(TryCancelCore))
      Catch ex As ObjectDisposedException
         If throwException Then Throw
         Logger.Log(ex, Nothing, NameOf(TryCancelCore))
      End Try
   End Sub

   Public Shared Sub TryCancel(ByVal cts As System.Threading.CancellationTokenSource, Optional ByVal throwException As Boolean = DefaultThrowExceptionValue)
      TryCancelCore(cts, throwException)
   End Sub

   Private Shared Sub ClearCore(ByRef cts As System.Threading.CancellationTokenSource)
      ' Requires a non-Nothing source. Clearing the ByRef variable keeps the caller from
      ' reusing the disposed instance.
      cts.Dispose()
      cts = Nothing
   End Sub

   ''' <exception cref="AggregateException">
   ''' An aggregate exception containing all the exceptions thrown by the registered callbacks on the associated <see cref = "T:System.Threading.CancellationTokenSource"></see>.
   ''' </exception>
   ''' <exception cref="ObjectDisposedException">
   ''' The <see cref = "T:System.Threading.CancellationTokenSource"></see> has been disposed.
   ''' </exception>
   Public Shared Sub Clear(ByRef cts As System.Threading.CancellationTokenSource)
      If cts IsNot Nothing Then
         ' Cancel runs before dispose so token holders observe cancellation. If Cancel throws,
         ' the source is neither disposed nor cleared.
         cts.Cancel()
         ClearCore(cts)
      End If
   End Sub

   Public Shared Sub TryClear(ByRef cts As System.Threading.CancellationTokenSource, Optional ByVal throwException As Boolean = DefaultThrowExceptionValue)
      If cts IsNot Nothing Then
         ' With throwException False the source is disposed and cleared even when cancelling
         ' failed.
         TryCancelCore(cts, throwException)
         ClearCore(cts)
      End If
   End Sub

   ''' <exception cref="AggregateException">
   ''' An aggregate exception containing all the exceptions thrown by the registered callbacks on the associated <see cref = "T:System.Threading.CancellationTokenSource"></see>.
   ''' </exception>
   ''' <exception cref="ObjectDisposedException">
   ''' The <see cref = "T:System.Threading.CancellationTokenSource"></see> has been disposed.
   ''' </exception>
   Public Shared Function Reset(ByRef cts As System.Threading.CancellationTokenSource) As System.Threading.CancellationToken
      Clear(cts)
      ' Reached only if Clear did not throw; a Nothing source simply gets a new one.
      Return Create(cts)
   End Function

   Public Shared Function TryReset(ByRef cts As System.Threading.CancellationTokenSource, Optional ByVal throwException As Boolean = DefaultThrowExceptionValue) As System.Threading.CancellationToken
      TryClear(cts, throwException)
      Return Create(cts)
   End Function

   ''' <param name = "cancellationTokenSource">When returning this value contains a newly created instance if the provided value was nothing.</param>
   ''' <returns>The <see cref = "T:System.Threading.CancellationToken">cancellation token</see> of the provided or created <see cref = "T:System.Threading.CancellationTokenSource">cancellation token source</see> if no instance was provided.</returns>
   Public Shared Function CreateIfNull(ByRef cancellationTokenSource As System.Threading.CancellationTokenSource) As System.Threading.CancellationToken
      ' Create runs only when the source is Nothing; an existing source is returned as is, even
      ' if already cancelled.
      Return If(cancellationTokenSource?.Token, Create(cancellationTokenSource))
   End Function

   Private Shared Function Create(ByRef cancellationTokenSource As System.Threading.CancellationTokenSource) As System.Threading.CancellationToken
      ' Overwrites without disposing, so the reference passed in must be Nothing or already
      ' cleared.
      cancellationTokenSource = New System.Threading.CancellationTokenSource
      Return cancellationTokenSource.Token
   End Function
End Class
