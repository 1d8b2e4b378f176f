Imports Lib04.EventLog
Imports Xunit

Public Class EvtLogTests

    ''' <summary>Switches EvtLog to its text file, as Init does when the event log is full.</summary>
    Private Class FileLog
        Inherits EvtLog
        Public Shared Sub UseFile(value As Boolean)
            _logToFile = value
        End Sub
    End Class

    <Fact>
    Public Sub WriteEntry_GoesToTheTextFile()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "lib04-evtlog-" & Guid.NewGuid().ToString("N") & ".log")
        EvtLog.Init("Application", "Lib04Tests", file)
        FileLog.UseFile(True)
        Try
            EvtLog.WriteEntry("first entry", EventLogEntryType.Warning)
            EvtLog.WriteEntry("SourceX", "second entry")
            Dim text As String = IO.File.ReadAllText(file)
            Assert.Contains("Lib04Tests, Warning, first entry", text)
            Assert.Contains("SourceX, Information, second entry", text)
        Finally
            FileLog.UseFile(False)
            IO.File.Delete(file)
        End Try
    End Sub

End Class
