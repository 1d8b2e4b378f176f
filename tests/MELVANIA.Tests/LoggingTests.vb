Imports System.Threading
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Diagnostics.Logging.TraceLoggerExtensions
Imports Xunit

<Collection("Logger")>
Public Class LoggingTests

    <Fact>
    Public Sub ConfirmedLoggerWritesEntryWithCaller()
        Using log As New LogCollector(LogLevel.Info)
            Logger.GetOrCreateLogger().Confirm(LogLevel.Warning)?.Log("Disk low", "C: 1 MB", "Checker")

            Dim entry = Assert.Single(log.Entries)
            Assert.Equal("Disk low", entry.Message)
            Assert.Equal("C: 1 MB", entry.ExtendedMessage)
            Assert.Equal(LogLevel.Warn, entry.Level)
            Assert.Equal("Checker", entry.Caller.CallerName)
            Assert.Equal(NameOf(ConfirmedLoggerWritesEntryWithCaller), entry.Caller.MemberName)
            Assert.EndsWith("LoggingTests.vb", entry.Caller.Path)
        End Using
    End Sub

    <Fact>
    Public Sub LevelBelowLoggerLevelIsNeitherConfirmedNorWritten()
        Using log As New LogCollector(LogLevel.Info)
            Assert.Null(Logger.GetOrCreateLogger().Confirm(LogLevel.Debug))
            Logger.Log("detail", LogLevel.Debug)
            Logger.Log(New InvalidOperationException("boom"), LogLevel.Verbose)
            Assert.Empty(log.Entries)
        End Using
    End Sub

    <Fact>
    Public Sub ExceptionEntryCarriesDetailsAndData()
        Using log As New LogCollector()
            Dim ex As New InvalidOperationException("boom")
            ex.Data("Key") = "Value"
            ex.Log()
            ' Nothing stands for "no class name" (callers write Log(ex, Nothing)).
            Logger.Log(ex, Nothing)

            Assert.Equal(2, log.Entries.Count)
            Dim entry = log.Entries(0)
            Assert.Equal("boom", entry.Message)
            Assert.Equal(LogLevel.Error, entry.Level)
            Assert.Contains("System.InvalidOperationException", entry.ExtendedMessage)
            Assert.Contains("Key: Value", entry.ExtendedMessage)
            Assert.Equal(LogLevel.Error, log.Entries(1).Level)
            Assert.Null(log.Entries(1).Caller.CallerName)
        End Using
    End Sub

    <Fact>
    Public Sub TraceHelpersWriteOnlyWhenTraceIsConfirmed()
        Using log As New LogCollector(LogLevel.Trace)
            Dim logger = MELVANIA.Diagnostics.Logging.Logger.GetOrCreateLogger()
            logger.LogCallerInformation(Function() "args")
            logger.LogEventHandlerInformation("Click")
            logger.LogLevel = LogLevel.Debug
            logger.LogCallerInformation(Function()
                                            Throw New InvalidOperationException("callback must not run")
                                        End Function)

            Assert.Equal(2, log.Entries.Count)
            Assert.Equal($"Execution of '{NameOf(TraceHelpersWriteOnlyWhenTraceIsConfirmed)}' has started.", log.Entries(0).Message)
            Assert.Equal("args", log.Entries(0).ExtendedMessage)
            Assert.Equal("Handling event 'Click' has started.", log.Entries(1).Message)
            Assert.Equal(String.Empty, log.Entries(1).ExtendedMessage)
        End Using
    End Sub

    <Fact>
    Public Sub DefaultLoggerWritesToTraceListeners()
        Dim previous = Logger.Factory
        Logger.Factory = Nothing
        Dim listener As New StringTraceListener()
        Trace.Listeners.Add(listener)
        Try
            Logger.Log("Proxy missing", LogLevel.Warning, "WebProxy")
            Logger.Log("hidden", LogLevel.Debug)
        Finally
            Trace.Listeners.Remove(listener)
            Logger.Factory = previous
        End Try

        Dim text = listener.Text.ToString()
        Assert.Contains("Warn: ", text)
        Assert.Contains("WebProxy." & NameOf(DefaultLoggerWritesToTraceListeners), text)
        Assert.Contains("Proxy missing", text)
        Assert.DoesNotContain("hidden", text)
    End Sub

    <Fact>
    Public Sub UnobservedTaskExceptionIsLogged()
        Using log As New LogCollector()
            Using handler As New UnobservedExceptionHandler()
                ' Made on another thread so that no reference to the task stays on this stack.
                Dim starter As New Thread(AddressOf StartFaultedTask)
                starter.Start()
                starter.Join()
                For i = 1 To 50
                    GC.Collect()
                    GC.WaitForPendingFinalizers()
                    If log.Entries.ToArray().Any(Function(e) e.ExtendedMessage.Contains("unobserved boom")) Then Exit For
                    Thread.Sleep(100)
                Next
            End Using

            Dim entry = Assert.Single(log.Entries.ToArray(), Function(e) e.ExtendedMessage.Contains("unobserved boom"))
            Assert.Equal(LogLevel.Error, entry.Level)
            Assert.Contains("Observed: False", entry.ExtendedMessage)
        End Using
    End Sub

    <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Private Shared Sub StartFaultedTask()
        ' Runs inline on the starter thread, which then ends, so nothing keeps the task alive.
        Dim faultedTask As New Task(Sub() Throw New InvalidOperationException("unobserved boom"))
        faultedTask.RunSynchronously()
    End Sub

    Private Class StringTraceListener
        Inherits TraceListener
        Public ReadOnly Text As New Global.System.Text.StringBuilder()
        Public Overrides Sub Write(message As String)
            Text.Append(message)
        End Sub
        Public Overrides Sub WriteLine(message As String)
            Text.AppendLine(message)
        End Sub
    End Class
End Class
