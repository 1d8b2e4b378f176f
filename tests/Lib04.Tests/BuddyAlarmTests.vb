Imports Lib04.EventBus
Imports Lib04.Messaging
Imports PatConstants
Imports Xunit

Public Class BuddyAlarmTests

    Private Class RecordingServer
        Implements IServer
        Public ReadOnly Received As New System.Collections.Concurrent.BlockingCollection(Of EventArgs)
        Public Sub DispatchEvent(e As EventArgs) Implements IServer.DispatchEvent
            Received.Add(e)
        End Sub
        Public Function DispatchServiceRequest(request As EventArgs) As Dictionary(Of String, Object) Implements IServer.DispatchServiceRequest
            Return Nothing
        End Function
    End Class

    <Fact>
    Public Sub SendMessage_GoesToTheServerAndReadsBack()
        Dim server As New RecordingServer
        Backbone.Singleton.Server = server
        Try
            BuddyAlarm.SendMessage("alice", "bob", "hello", "F1")
            Dim e As EventArgs = Nothing
            Assert.True(server.Received.TryTake(e, 5000))
            Assert.Equal(buddyAction.sendMessage, BuddyAlarm.GetBuddyAction(e))
            Assert.Equal("alice", BuddyAlarm.GetBuddyUser(e))
            Assert.Equal("bob", BuddyAlarm.GetBuddySendTo(e))
            Assert.Equal("hello", BuddyAlarm.GetBuddyMessage(e))
            Assert.Equal("F1", e.Firm)
        Finally
            Backbone.Singleton.Server = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub UserLoggedIn_CarriesNoMessage()
        Dim server As New RecordingServer
        Backbone.Singleton.Server = server
        Try
            BuddyAlarm.UserLoggedIn("carol", "F2")
            Dim e As EventArgs = Nothing
            Assert.True(server.Received.TryTake(e, 5000))
            Assert.Equal(buddyAction.userLoggedIn, BuddyAlarm.GetBuddyAction(e))
            Assert.Null(BuddyAlarm.GetBuddyMessage(e))
        Finally
            Backbone.Singleton.Server = Nothing
        End Try
    End Sub

End Class
