''' <summary>
''' Read-only view of one log record, pairing its time, messages and LogLevel with an ILogCaller
''' origin.
''' </summary>
Public Interface ILogEntry
    ReadOnly Property DateTime As System.DateTime
    ReadOnly Property Message As String
    ReadOnly Property ExtendedMessage As String
    ReadOnly Property Level As LogLevel
    ReadOnly Property Caller As ILogCaller
End Interface

''' <summary>
''' Source of a log call: class, member, file path and line number.
''' </summary>
Public Interface ILogCaller
    ReadOnly Property CallerName As String
    ReadOnly Property MemberName As String
    ReadOnly Property Path As String
    ReadOnly Property Line As Integer

End Interface
