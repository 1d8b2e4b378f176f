Imports System.Threading
Imports Lib02.Security
Imports PatConstants
Imports Xunit

<Collection("SessionManager")>
Public Class SessionManagerTests

    Private Shared Function NewSession(leaseMinutes As Double) As SessionSetting
        Return SessionManager.CreateSession("F1", "user", "profile", "", enumCompressionMode.none, enumCryptoMode.none,
                                            enumDataRepresentationMode.Binary, Nothing, "", leaseMinutes, Nothing)
    End Function

    <Fact>
    Public Sub SessionWithoutUseExpiresAfterItsFirstLease()
        Dim removed As New List(Of String)
        Dim handler As SessionManager.SessionRemovedEventHandler = Sub(id) removed.Add(id)
        AddHandler SessionManager.SessionRemoved, handler
        Try
            Dim session = NewSession(0.005) ' 0.3 seconds
            Assert.True(SessionManager.ContainsSessionSetting(session.SessionId))

            Thread.Sleep(600)

            Assert.False(SessionManager.ContainsSessionSetting(session.SessionId))
            Assert.Contains(session.SessionId, removed)
        Finally
            RemoveHandler SessionManager.SessionRemoved, handler
        End Try
    End Sub

    <Fact>
    Public Sub LookingASessionUpRenewsItsLease()
        Dim session = NewSession(0.005)

        Assert.Same(session, SessionManager.SessionSetting(session.SessionId))
        Thread.Sleep(600)

        Assert.True(SessionManager.ContainsSessionSetting(session.SessionId))
        SessionManager.RemoveSessionSetting(session.SessionId)
        Assert.Null(SessionManager.SessionSetting(session.SessionId))
    End Sub

    <Fact>
    Public Sub TinyFirstLeaseMeansUnlimited()
        Assert.True(NewSession(SessionManager.Unlimited_Maximum).Unlimited)
        Assert.False(NewSession(1).Unlimited)
    End Sub

    <Fact>
    Public Sub CopyKeepsUsageAndUnlimited()
        Dim session = SessionManager.CreateSession("F1", "user", "profile", "", enumCompressionMode.none, enumCryptoMode.none,
                                                   enumDataRepresentationMode.Binary, Nothing, "", SessionManager.Unlimited_Maximum, Nothing,
                                                   enumSessionSettingUsage.internal)

        Dim copy = session.Copy(New Dictionary(Of String, Object) From {{"Profile", "other"}})

        Assert.Equal(enumSessionSettingUsage.internal, copy.Usage)
        Assert.True(copy.Unlimited)
        Assert.Equal("other", copy.Profile)
        SessionManager.RemoveSessionSetting(session.SessionId)
    End Sub

    <Fact>
    Public Sub CompressionFlagOverloadKeepsTheCryptoMode()
        Dim session = SessionManager.CreateSession("F1", "user", "profile", "", False, enumCryptoMode.AES, "", "", 1)

        Assert.Equal(enumCryptoMode.AES, session.CryptoMode)
        Assert.Equal(enumDataRepresentationMode.Binary, session.DataRepresentationMode)
        SessionManager.RemoveSessionSetting(session.SessionId)
    End Sub

    <Fact>
    Public Sub LeaseTimeIsKeptWithinItsBounds()
        Dim original = SessionManager.LeaseTime
        Try
            SessionManager.LeaseTime = TimeSpan.FromMinutes(-1)
            Assert.Equal(SessionManager.DefaultLeaseTime, SessionManager.LeaseTime)
            SessionManager.LeaseTime = TimeSpan.FromDays(400)
            Assert.Equal(TimeSpan.FromDays(365), SessionManager.LeaseTime)
        Finally
            SessionManager.LeaseTime = original
        End Try
    End Sub

End Class
