Imports System.Runtime.CompilerServices

''' <summary>
''' One entry, stamped with the time it was made.
''' </summary>
Public Class LogEntry
    Implements ILogEntry

    Public Sub New(message As String, extendedMessage As String, level As LogLevel, caller As ILogCaller)
        Me.DateTime = System.DateTime.Now
        Me.Message = message
        Me.ExtendedMessage = extendedMessage
        Me.Level = level
        Me.Caller = caller
    End Sub

    Public ReadOnly Property DateTime As Date Implements ILogEntry.DateTime
    Public ReadOnly Property Message As String Implements ILogEntry.Message
    Public ReadOnly Property ExtendedMessage As String Implements ILogEntry.ExtendedMessage
    Public ReadOnly Property Level As LogLevel Implements ILogEntry.Level
    Public ReadOnly Property Caller As ILogCaller Implements ILogEntry.Caller
End Class

''' <summary>
''' Where an entry was written from. Member, path and line are filled by the compiler at the place
''' that makes the caller when they are left out.
''' </summary>
Public Class LogCaller
    Implements ILogCaller

    Public Sub New(className As String, <CallerMemberName> Optional memberName As String = Nothing, <CallerFilePath> Optional path As String = Nothing, <CallerLineNumber> Optional line As Integer = Nothing)
        Me.ClassName = className
        Me.MemberName = memberName
        Me.Path = path
        Me.Line = line
    End Sub

    Public ReadOnly Property ClassName As String
    Public ReadOnly Property MemberName As String Implements ILogCaller.MemberName
    Public ReadOnly Property Path As String Implements ILogCaller.Path
    Public ReadOnly Property Line As Integer Implements ILogCaller.Line

    Private ReadOnly Property CallerName As String Implements ILogCaller.CallerName
        Get
            Return Me.ClassName
        End Get
    End Property
End Class

Public Module LogCallerFactory
    Public Function Create(className As String, <CallerMemberName> Optional memberName As String = Nothing, <CallerFilePath> Optional path As String = Nothing, <CallerLineNumber> Optional line As Integer = Nothing) As ILogCaller
        Return New LogCaller(className, memberName, path, line)
    End Function
End Module

Public Module LogEntryFactory

    Public Function Create(message As String, extendedMessage As String, level As LogLevel, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing) As ILogEntry
        Return New LogEntry(message, extendedMessage, level, New LogCaller(callerClassName, callerMemberName, callerFilePath, callerLineNumber))
    End Function

    ''' <summary>
    ''' An entry whose extended message is the text of an exception or failure (as written by
    ''' <see cref="GetExceptionDetails"/>); Error level unless given.
    ''' </summary>
    Public Function CreateLogEntryByExceptionString(message As String, exceptionString As String, Optional level As LogLevel = LogLevel.Error, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing) As ILogEntry
        Return Create(message, exceptionString, level, callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Function

    ''' <summary>
    ''' The message of the exception, with its details (see <see cref="GetExceptionDetails"/>) as
    ''' extended message.
    ''' </summary>
    Public Function CreateLogEntryByException(exception As Exception, Optional level As LogLevel = LogLevel.Error, Optional callerClassName As String = Nothing, <CallerMemberName> Optional callerMemberName As String = Nothing, <CallerFilePath> Optional callerFilePath As String = Nothing, <CallerLineNumber> Optional callerLineNumber As Integer = Nothing) As ILogEntry
        Return CreateLogEntryByExceptionString(exception?.Message, GetExceptionDetails(exception), level, callerClassName, callerMemberName, callerFilePath, callerLineNumber)
    End Function

    ''' <summary>
    ''' The exception's ToString (type, messages, inner exceptions and stack traces) followed by its
    ''' Data entries, one "key: value" a line. Nothing gives Nothing.
    ''' </summary>
    Public Function GetExceptionDetails(exception As Exception) As String
        If exception Is Nothing Then Return Nothing

        Dim sb As New System.Text.StringBuilder(exception.ToString())
        If exception.Data IsNot Nothing AndAlso exception.Data.Count > 0 Then
            sb.AppendLine().AppendLine().Append("Data:")
            For Each entry As DictionaryEntry In exception.Data
                sb.AppendLine().Append($"{entry.Key}: {entry.Value}")
            Next
        End If
        Return sb.ToString()
    End Function

End Module
