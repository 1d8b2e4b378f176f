' Logs every exception through its Log extension and always reports it as handled.
Imports MELVANIA.Diagnostics.Logging

Namespace Handlers
Public Class LoggerErrorHandler
  Implements IErrorHandler

  Public Function HandleError(exception As Exception) As Boolean Implements IErrorHandler.HandleError
    exception.Log(Nothing)
    Return True
  End Function

End Class
End Namespace
