Imports MELVANIA.Diagnostics.Logging
Imports Xunit

''' <summary>
''' Catches the entries the code under test writes: installed as the Logger's factory for one test.
''' </summary>
Public NotInheritable Class LogCollector
    Implements ILogger, IDisposable

    Public ReadOnly Entries As New List(Of ILogEntry)
    Private ReadOnly _previous As CreateLogger

    Public Sub New(Optional level As LogLevel = LogLevel.Trace)
        Me.LogLevel = level
        _previous = Logger.Factory
        Logger.Factory = Function() Me
    End Sub

    Public Property LogLevel As LogLevel Implements ILogger.LogLevel

    Public Sub Log(logEntry As ILogEntry) Implements ILogger.Log
        SyncLock Entries
            Entries.Add(logEntry)
        End SyncLock
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Logger.Factory = _previous
    End Sub
End Class

''' <summary>
''' Tests that swap the shared Logger run one after another.
''' </summary>
<CollectionDefinition("Logger")>
Public Class LoggerCollection
End Class
