Imports System.Runtime.CompilerServices

Namespace TraceLoggerExtensions
''' <summary>
''' Trace-level helpers. Each entry goes through the logger confirmed for LogLevel.Trace, and
''' nothing is written when that confirmation yields Nothing.
''' </summary>
Public Module TraceLoggerExtensions

#Region "General Methods"

    ''' <summary>
    ''' Callers reach this result through ?., so a Nothing result skips the Log call. Its arguments
    ''' are then never evaluated, and the extended message callback never runs.
    ''' </summary>
    Private Function GetTraceLogger(logger As ILogger) As IConfirmedLogger
        Return logger.Confirm(LogLevel.Trace)
    End Function

#End Region


    ''' <summary>
    ''' The base text that every callback result is merged with.
    ''' </summary>
    Private Function CreateDefaultExtendedMessage() As String
        Return String.Empty
    End Function


    ''' <summary>
    ''' Merges the base text with the callback result, for example base "A" and result "B" give "A"
    ''' + NewLine + "B". extendedMessageCallback must not be Nothing, and any exception it throws
    ''' reaches the caller.
    ''' </summary>
    Private Function CreateExtendedMessage(extendedMessageCallback As Func(Of String)) As String
        Dim baseMessage = CreateDefaultExtendedMessage()
        Dim extendedMessage = extendedMessageCallback.Invoke()

        ' A Nothing or empty result falls back to the base text, so Log always gets a String and
        ' never Nothing.
        If (String.IsNullOrEmpty(extendedMessage)) Then
            Return baseMessage
        End If

        If (String.IsNullOrEmpty(baseMessage)) Then
            Return extendedMessage
        End If

        ' The separator is added only when both parts are non-empty, so no stray line break
        ' appears.
        Return baseMessage + Environment.NewLine + extendedMessage
    End Function

#Region "Log Caller"

    ''' <summary>
    ''' Logs a message when the execution of the current member has started.
    ''' The Message contains the name of the calling member.
    ''' </summary>
    ''' <param name="logger">The current <see cref="ILogger"/> instance</param>
    ''' <param name="callerClassName">The Class/Module Name of the caller is automaically set. <b>The method arguments are only optional for internal usage.</b></param>
    ''' <param name="callerMemberName">The caller Name of the current code section. <b>The method arguments are only optional for internal usage.</b></param>
    ''' <param name="callerFilePath">The file path of the current code section. <b>The method arguments are only optional for internal usage.</b></param>
    ''' <param name="callerLineNumber">The line number of the current code section. <b>The method arguments are only optional for internal usage.</b></param>
    <Extension>
    Public Sub LogCallerInformation(logger As ILogger, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        ' Passed as a delegate so that it runs only if a trace logger is confirmed.
        LogCallerInformationCore(logger, AddressOf CreateDefaultExtendedMessage, callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Sub

    ''' <summary>
    ''' Logs a message when the execution of the current member has started.
    ''' The Message contains the name of the calling member.
    ''' </summary>
    ''' <param name="logger">The current <see cref="ILogger"/> instance</param>
    ''' <param name="extendedMessageCallback">The Callback needs to return a string which will be used as extended message.</param>
    <Extension>
    Public Sub LogCallerInformation(logger As ILogger, extendedMessageCallback As Func(Of String), Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        ' Wrapped in a lambda so the user callback runs only when the entry is actually logged.
        LogCallerInformationCore(logger, Function() CreateExtendedMessage(extendedMessageCallback), callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Sub

    ''' <summary>
    ''' Private core. The public overloads pass every caller value explicitly, so the attributes
    ''' here never replace them with this module's own member name.
    ''' </summary>
    <Extension>
    Private Sub LogCallerInformationCore(logger As ILogger, extendedMessageCallback As Func(Of String), Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        ' For member "Load" the message reads "Execution of 'Load' has started.".
        GetTraceLogger(logger)?.Log($"Execution of '{callerMemberName}' has started.", extendedMessageCallback.Invoke(), callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Sub

#End Region

#Region "Log Event Handler"

    ''' <summary>
    ''' Logs a message when the handling of an event has started.
    ''' The Message contains the name of the event.
    ''' </summary>
    ''' <param name="logger">The current <see cref="ILogger"/> instance</param>
    ''' <param name="eventName">The Name of the started event handler.</param>
    ''' <param name="callerClassName">The Class/Module Name of the caller is automaically set. <b>The method arguments are only optional for internal usage.</b></param>
    ''' <param name="callerMemberName">The caller Name of the current code section. <b>The method arguments are only optional for internal usage.</b></param>
    ''' <param name="callerFilePath">The file path of the current code section. <b>The method arguments are only optional for internal usage.</b></param>
    ''' <param name="callerLineNumber">The line number of the current code section. <b>The method arguments are only optional for internal usage.</b></param>
    <Extension>
    Public Sub LogEventHandlerInformation(logger As ILogger, eventName As String, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        LogEventHandlerInformationCore(logger, eventName, AddressOf CreateDefaultExtendedMessage, callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Sub

    ''' <summary>
    ''' Logs a message when the handling of an event has started.
    ''' The Message contains the name of the event.
    ''' </summary>
    ''' <param name="logger">The current <see cref="ILogger"/> instance</param>
    ''' <param name="eventName">The Name of the started event handler.</param>
    ''' <param name="extendedMessageCallback">The Callback needs to return a string which will be used as extended message.</param>
    <Extension>
    Public Sub LogEventHandlerInformation(logger As ILogger, eventName As String, extendedMessageCallback As Func(Of String), Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        ' Same deferral as the caller overloads: the user callback runs only if the entry is
        ' logged.
        LogEventHandlerInformationCore(logger, eventName, Function() CreateExtendedMessage(extendedMessageCallback), callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Sub

    <Extension>
    Private Sub LogEventHandlerInformationCore(logger As ILogger, eventName As String, extendedMessageCallback As Func(Of String), Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
        ' For eventName "Click" the message reads "Handling event 'Click' has started.".
        GetTraceLogger(logger)?.Log($"Handling event '{eventName}' has started.", extendedMessageCallback.Invoke(), callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Sub

#End Region



End Module
End Namespace
