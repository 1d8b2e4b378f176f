Imports System.Runtime.CompilerServices

''' <summary>
''' Accepts complete entries, and LogLevel is readable and settable.
''' </summary>
Public Interface ILogger
    Sub Log(logEntry As ILogEntry)
    Property LogLevel As LogLevel
End Interface

''' <summary>
''' Takes the entry parts directly, with member, path and line filled by caller attributes when
''' omitted.
''' </summary>
Public Interface IConfirmedLogger
    Sub Log(message As String, Optional extendedMessage As String = Nothing, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing)
End Interface

''' <summary>
''' Ordered by rising severity from Trace = 0 to Fatal = 5, so inserting a member shifts every later
''' value.
''' </summary>
Public Enum LogLevel
    Trace
    Debug
    Info
    Warn
    [Error]
    Fatal
    ' Other names in use for the same levels; they take the values above and shift nothing.
    Verbose = Trace
    Diagnostic = Debug
    Information = Info
    Notice = Info
    Warning = Warn
End Enum
