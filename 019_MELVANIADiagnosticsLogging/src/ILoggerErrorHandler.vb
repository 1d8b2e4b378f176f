''' <summary>
''' Contract for handling an exception together with the ILogEntry it concerns.
''' </summary>
Public Interface ILoggerErrorHandler
    Sub HandleError(exception As Exception, logEntry As ILogEntry)
End Interface
