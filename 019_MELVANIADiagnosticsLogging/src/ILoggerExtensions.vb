Imports System.Runtime.CompilerServices

Public Module ILoggerExtensions

    ''' <summary>
    ''' A logger for entries of the given level, or Nothing when the logger is Nothing or the level
    ''' is below its <see cref="ILogger.LogLevel"/>. Callers use ?. so that nothing is built for an
    ''' entry that would not be written.
    ''' </summary>
    <Extension>
    Public Function Confirm(logger As ILogger, Optional level As LogLevel = LogLevel.Debug) As IConfirmedLogger
        If logger Is Nothing OrElse level < logger.LogLevel Then Return Nothing
        Return New ConfirmedLogger(logger, level)
    End Function

    ''' <summary>
    ''' Writes title and message as one entry of the confirmed level.
    ''' </summary>
    <Extension>
    Public Sub LogDebugEntry(confirmedLogger As IConfirmedLogger, title As String, message As String, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        confirmedLogger?.Log(title, message, callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Sub

    ''' <summary>
    ''' Writes entries of one level to a logger.
    ''' </summary>
    Private Class ConfirmedLogger
        Implements IConfirmedLogger

        Private ReadOnly _logger As ILogger
        Private ReadOnly _level As LogLevel

        Public Sub New(logger As ILogger, level As LogLevel)
            _logger = logger
            _level = level
        End Sub

        Public Sub Log(message As String, Optional extendedMessage As String = Nothing, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = 0) Implements IConfirmedLogger.Log
            _logger.Log(LogEntryFactory.Create(message, extendedMessage, _level, callerClassName, callerMemberName, callerFilePath, callerLineNumber))
        End Sub
    End Class

End Module
