Imports System.Runtime.CompilerServices

''' <summary>
''' Entry point of the logging: hands entries to the current <see cref="ILogger"/>, which is made on
''' first use by <see cref="Factory"/> (by default a <see cref="TraceLogger"/> writing to the trace
''' listeners). Entries below <see cref="LogLevel"/> are dropped.
''' </summary>
Public NotInheritable Class Logger

    Private Sub New()
    End Sub

    Private Shared ReadOnly SyncRoot As New Object()
    Private Shared _currentLogger As ILogger
    Private Shared _factory As CreateLogger = Function() New TraceLogger()

    ''' <summary>
    ''' Makes the logger that <see cref="GetOrCreateLogger"/> hands out. Setting it drops the current
    ''' logger, so the next call makes a new one.
    ''' </summary>
    Public Shared Property Factory As CreateLogger
        Get
            Return _factory
        End Get
        Set(value As CreateLogger)
            SyncLock SyncRoot
                _factory = value
                _currentLogger = Nothing
            End SyncLock
        End Set
    End Property

    ''' <summary>
    ''' The current logger; made by <see cref="Factory"/> on the first call (a
    ''' <see cref="TraceLogger"/> when the factory is Nothing or yields Nothing).
    ''' </summary>
    Public Shared Function GetOrCreateLogger() As ILogger
        Dim current = _currentLogger
        If current IsNot Nothing Then Return current

        SyncLock SyncRoot
            If _currentLogger Is Nothing Then
                _currentLogger = If(_factory?.Invoke(), New TraceLogger())
            End If
            Return _currentLogger
        End SyncLock
    End Function

    ''' <summary>
    ''' The lowest level that is written by the current logger.
    ''' </summary>
    Public Shared Property LogLevel As LogLevel
        Get
            Return GetOrCreateLogger().LogLevel
        End Get
        Set(value As LogLevel)
            GetOrCreateLogger().LogLevel = value
        End Set
    End Property

    ''' <summary>
    ''' Writes the entry when its level is not below <see cref="LogLevel"/>. Nothing is ignored.
    ''' </summary>
    Public Shared Sub Log(logEntry As ILogEntry)
        If logEntry Is Nothing Then Return

        Dim logger = GetOrCreateLogger()
        If logEntry.Level < logger.LogLevel Then Return
        logger.Log(logEntry)
    End Sub

    Public Shared Sub Log(message As String, Optional level As LogLevel = LogLevel.Info, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        Log(LogEntryFactory.Create(message, Nothing, level, callerClassName, callerMemberName, callerFilePath, callerLineNumber))
    End Sub

    Public Shared Sub Log(message As String, callerClassName As String, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        Log(message, LogLevel.Info, callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Sub

    ''' <summary>
    ''' Writes the message with the details of the exception as extended message.
    ''' </summary>
    Public Shared Sub Log(message As String, exception As Exception, Optional level As LogLevel = LogLevel.Error, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        Log(LogEntryFactory.Create(message, LogEntryFactory.GetExceptionDetails(exception), level, callerClassName, callerMemberName, callerFilePath, callerLineNumber))
    End Sub

    Public Shared Sub Log(exception As Exception, level As LogLevel, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        If exception Is Nothing Then Return
        Log(LogEntryFactory.CreateLogEntryByException(exception, level, callerClassName, callerMemberName, callerFilePath, callerLineNumber))
    End Sub

    <OverloadResolutionPriority(1)>
    Public Shared Sub Log(exception As Exception, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        Log(exception, LogLevel.Error, callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Sub

End Class
