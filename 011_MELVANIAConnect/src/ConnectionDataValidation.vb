' Checks whether a connection can be established by opening a Connector for the given connection
' data and disposing it right away. The synchronous and asynchronous overloads all lead to two
' full implementations, which default throwException to False and the token to
' CancellationToken.None. On failure the shared helper decides the outcome: either the exception
' is logged and False is returned, or it is rethrown.
Imports System.Threading

Public Class ConnectionDataValidation

  ''' <summary>
  ''' Prüft ob eine Verbindung hergestellt werden kann
  ''' </summary>
  Public Shared Function TryConnect(ByVal connectionData As IConnectionData) As Boolean
    Return TryConnect(connectionData, False)
  End Function

  Public Shared Function TryConnect(ByVal connectionData As IConnectionData, ByVal throwException As Boolean) As Boolean
    Dim result As Boolean = False
    Try
      Using connector As New Connector(connectionData.Copy)
        connector.Connect()
        ' Reached only if Connect returns normally; Using still disposes the connector when
        ' Connect throws.
        result = True
      End Using
    Catch ex As Exception
      ' The bare Throw rethrows the caught exception with its original stack trace.
      If ThrowExceptionValidation(ex, throwException) Then Throw
    End Try
    Return result
  End Function

  ''' <summary>
  ''' Prüft, ob die Exception ausgeworfen werden soll
  ''' </summary>
  ''' <param name="ex">Exception</param>
  ''' <param name="throwException">Boolean</param>
  ''' <returns>Boolean</returns>
  Private Shared Function ThrowExceptionValidation(ByVal ex As Exception, ByVal throwException As Boolean) As Boolean
    ' Logging happens only when the exception is swallowed, so a rethrown exception is not logged
    ' here.
    If throwException = False Then
      Diagnostics.Logging.Logger.Log(ex)
    End If
    Return throwException
  End Function

  Public Shared Async Function TryConnectAsync(ByVal connectionData As IConnectionData) As Task(Of Boolean)
    Return Await TryConnectAsync(connectionData, CancellationToken.None)
  End Function

  Public Shared Async Function TryConnectAsync(ByVal connectionData As IConnectionData, ByVal cancellationToken As CancellationToken) As Task(Of Boolean)
    Return Await TryConnectAsync(connectionData, False, cancellationToken)
  End Function

  Public Shared Async Function TryConnectAsync(ByVal connectionData As IConnectionData, ByVal throwException As Boolean) As Task(Of Boolean)
    Return Await TryConnectAsync(connectionData, throwException, CancellationToken.None)
  End Function

  Public Shared Async Function TryConnectAsync(ByVal connectionData As IConnectionData, ByVal throwException As Boolean, ByVal cancellationToken As CancellationToken) As Task(Of Boolean)
    Dim result As Boolean = False
    Try
      Using connector As New Connector(connectionData.Copy)
        ' A cancellation arrives as an exception, so with throwException False a cancelled check
        ' is logged and yields False.
        Await connector.ConnectAsync(cancellationToken)
        result = True
      End Using
    Catch ex As Exception
      If ThrowExceptionValidation(ex, throwException) Then Throw
    End Try
    Return result
  End Function

End Class
