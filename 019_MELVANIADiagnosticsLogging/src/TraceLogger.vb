Imports System.Text

''' <summary>
''' Default <see cref="ILogger"/>: writes each entry it gets as text to the listeners of
''' <see cref="System.Diagnostics.Trace"/> (configurable in the application's config file), with the
''' level as category. Entries are not filtered here: <see cref="Logger"/> and Confirm do that.
''' </summary>
Public Class TraceLogger
    Implements ILogger

    Public Property LogLevel As LogLevel = LogLevel.Info Implements ILogger.LogLevel

    Public Sub Log(logEntry As ILogEntry) Implements ILogger.Log
        If logEntry Is Nothing Then Return
        System.Diagnostics.Trace.WriteLine(Format(logEntry), GetLevelName(logEntry.Level))
    End Sub

    ''' <summary>
    ''' For example "2024-01-02 10:11:12.123 Connector.Load (C:\x\Connector.vb:12): Message", with the
    ''' extended message on the following lines.
    ''' </summary>
    Public Shared Function Format(logEntry As ILogEntry) As String
        Dim sb As New StringBuilder()
        sb.Append(logEntry.DateTime.ToString("yyyy-MM-dd HH:mm:ss.fff"))
        Dim caller = logEntry.Caller
        If caller IsNot Nothing Then
            sb.Append(" "c)
            If Not String.IsNullOrEmpty(caller.CallerName) Then sb.Append(caller.CallerName).Append("."c)
            sb.Append(caller.MemberName)
            If Not String.IsNullOrEmpty(caller.Path) Then sb.Append($" ({caller.Path}:{caller.Line})")
        End If
        sb.Append(": ").Append(logEntry.Message)
        If Not String.IsNullOrEmpty(logEntry.ExtendedMessage) Then
            sb.AppendLine().Append(logEntry.ExtendedMessage)
        End If
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' The written name of a level; members that share a value are written by their first name
    ''' (Warning as "Warn", Information as "Info").
    ''' </summary>
    Private Shared Function GetLevelName(level As LogLevel) As String
        Select Case level
            Case LogLevel.Trace : Return NameOf(LogLevel.Trace)
            Case LogLevel.Debug : Return NameOf(LogLevel.Debug)
            Case LogLevel.Info : Return NameOf(LogLevel.Info)
            Case LogLevel.Warn : Return NameOf(LogLevel.Warn)
            Case LogLevel.Error : Return NameOf(LogLevel.Error)
            Case LogLevel.Fatal : Return NameOf(LogLevel.Fatal)
            Case Else : Return Convert.ToString(CInt(level))
        End Select
    End Function
End Class
