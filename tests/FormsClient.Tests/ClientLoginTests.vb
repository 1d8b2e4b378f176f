Imports System.IO
Imports MELVANIA.Connect
Imports Xunit

''' <summary>The program's login against the PatWinService stand-in, started on free loopback ports.</summary>
Public Class ClientLoginTests

    Private Class StateRecorder
        Implements IConnectionStateChangedCallback
        Public ReadOnly States As New List(Of ConnectionState)
        Public Sub ConnectionStateChanged(connector As IConnector, connectionState As ConnectionState) Implements IConnectionStateChangedCallback.ConnectionStateChanged
            SyncLock States
                States.Add(connectionState)
            End SyncLock
        End Sub
    End Class

    <Fact>
    Public Sub TheSavedLoginConnectsToTheServerAndReportsTheState()
        Using server As New ServerFixture()
            Dim login As New ClientLogin(Path.Combine(server.DataFolder, "settings"))
            Assert.Null(login.LoadSettings())
            login.SaveSettings("127.0.0.1", server.Port, "DEMO", "admin", "admin")

            Dim recorder As New StateRecorder()
            Using connector = login.Connect(recorder)
                Assert.True(connector.IsConnected)
                Assert.Contains(ConnectionState.Connected, recorder.States)
                Assert.Equal("Patent", connector.GetDocument("P6.K000", "pt").Tables(0).Rows(0)("BEZ"))
            End Using
        End Using
    End Sub

End Class
