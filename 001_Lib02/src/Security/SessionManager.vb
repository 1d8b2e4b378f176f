#Region "Imports"
Imports ETWLogging
Imports System.Collections.ObjectModel

Imports Lib04.Threading
Imports PatConstants

#End Region

Namespace Security
''' <summary>
''' The security manager class for managing all associated user session states.
''' </summary>
Public Class SessionManager
#Region "Defining Variables"

    ''' <summary>
    ''' A first lease of up to 0.001667 minutes (about 0.1 s) counts as zero, which creates an
    ''' unlimited session.
    ''' </summary>
    Public Const Unlimited_Maximum As Double = 0.001667
    Public Const Unlimited_Minimum As Double = 0



    Private Shared ReadOnly _sessionSettings As New Dictionary(Of String, SessionSetting)
    ''' <summary>
    ''' Mirrors the dictionary keys in insertion order so that expiry can walk the sessions by index
    ''' and remove them while walking.
    ''' </summary>
    Private Shared ReadOnly _keys As New List(Of String)

    Private Shared _defaultLeaseTime As TimeSpan = TimeSpan.FromMinutes(3)
    Private Shared _leaseTime As TimeSpan = _defaultLeaseTime
    ''' <summary>
    ''' Set through LeaseTime when the lease is zero. While it is True, RemoveExpiredSessions does
    ''' nothing.
    ''' </summary>
    Private Shared _unlimited As Boolean


#End Region
#Region "Defining Events"
    ''' <summary>
    ''' Event raised just before a session is removed...
    ''' </summary>
    Public Shared Event SessionRemoving(session As SessionSetting)

    ''' <summary>
    ''' Event raised after a session has been removed...
    ''' </summary>
    Public Shared Event SessionRemoved(SessionID As String)
    ''' <summary>
    ''' Event raised just before an expired session is removed...
    ''' </summary>
    Public Shared Event ExpiredSessionRemoving(session As SessionSetting)

    ''' <summary>
    ''' Event raised after an expired session has been removed...
    ''' </summary>
    Public Shared Event ExpiredSessionRemoved(SessionID As String)

#End Region
#Region "Initializing and Destructing Operations"
    ''' <summary>
    ''' The private constructor keeps the class from being instantiated, because all its members are
    ''' Shared.
    ''' </summary>
    Private Sub New()
    End Sub

    Shared Sub New()
        ' The same dictionary is registered under both keys. RemoveExpiredSessions locks through
        ' the SessionsList key, while the other members lock the dictionary directly.
        LinkedSyncObjects.AddSyncObject(enumLinkedSyncObjects.SessionSettings, _sessionSettings)
        LinkedSyncObjects.AddSyncObject(enumLinkedSyncObjects.SessionsList, _sessionSettings)
    End Sub
#End Region

#Region "Defining Properties"
    Public Shared ReadOnly Property DefaultLeaseTime As TimeSpan
        Get
            Return _defaultLeaseTime
        End Get
    End Property

    Public Shared Property LeaseTime As TimeSpan
        Get
            Return _leaseTime
        End Get
        Set(value As TimeSpan)
            ' A negative value restores the 3-minute default. A value over 31,536,000,000 ms (365
            ' days) is capped at 365 days. Zero switches off expiry checks altogether.
            If value.Ticks < 0 Then
                _leaseTime = _defaultLeaseTime
                _unlimited = False
            ElseIf value.TotalMilliseconds > 31536000000 Then
                _leaseTime = New TimeSpan(365, 0, 0, 0)
                _unlimited = False
            Else
                _leaseTime = value
                _unlimited = value.Equals(TimeSpan.Zero)
            End If

        End Set
    End Property

#End Region
#Region "Defining Methods"

    Public Shared Function CreateSession(firm As String, user As String, profile As String, signatureIdentifier As String,
                                         compression As Boolean, cryptoMode As enumCryptoMode,
                                         serializedTimeZoneInfo As String, sessionId As String,
                                         firstLeaseTimeMinutes As Double) As SessionSetting
        ' These overloads map the compression flag to gZip or none and fill in the Binary
        ' representation mode and the default usage.
        Return CreateSession(firm, user, profile, signatureIdentifier,
                             If(compression, enumCompressionMode.gZip, enumCompressionMode.none),
                             cryptoMode, enumDataRepresentationMode.Binary, serializedTimeZoneInfo, sessionId, firstLeaseTimeMinutes, Nothing, enumSessionSettingUsage.[default])
    End Function

    Public Shared Function CreateSession(firm As String, user As String, profile As String, signatureIdentifier As String,
                                         compression As Boolean, cryptoMode As enumCryptoMode,
                                         serializedTimeZoneInfo As String, sessionId As String,
                                         firstLeaseTimeMinutes As Double, userHostAddress As String) As SessionSetting
        Return CreateSession(firm, user, profile, signatureIdentifier,
                             If(compression, enumCompressionMode.gZip, enumCompressionMode.none),
                             cryptoMode, enumDataRepresentationMode.Binary, serializedTimeZoneInfo, sessionId, firstLeaseTimeMinutes, userHostAddress, enumSessionSettingUsage.[default])
    End Function

    Public Shared Function CreateSession(firm As String, user As String, profile As String, signatureIdentifier As String,
                                         compressionMode As enumCompressionMode, cryptoMode As enumCryptoMode,
                                         dataRepresentationMode As enumDataRepresentationMode,
                                         serializedTimeZoneInfo As String, sessionId As String,
                                         firstLeaseTimeMinutes As Double, userHostAddress As String) As SessionSetting
        Return CreateSession(firm, user, profile, signatureIdentifier, compressionMode, cryptoMode, dataRepresentationMode, serializedTimeZoneInfo, sessionId, firstLeaseTimeMinutes, userHostAddress, enumSessionSettingUsage.[default])
    End Function

    Public Shared Function CreateSession(firm As String, user As String, profile As String, signatureIdentifier As String,
                                         compressionMode As enumCompressionMode, cryptoMode As enumCryptoMode,
                                         dataRepresentationMode As enumDataRepresentationMode,
                                         serializedTimeZoneInfo As String, sessionId As String,
                                         firstLeaseTimeMinutes As Double, userHostAddress As String, usage As enumSessionSettingUsage) As SessionSetting

        ' An empty or Nothing id is replaced with a new GUID string.
        If sessionId = "" Then sessionId = Guid.NewGuid.ToString()
        ' For example, -1 gives the 3-minute default, 0.001 gives zero and an unlimited session,
        ' and 20 gives a 20-minute first lease.
        Dim firstLeaseTime As TimeSpan = If(firstLeaseTimeMinutes < Unlimited_Minimum, _defaultLeaseTime,
                                            If(firstLeaseTimeMinutes <= Unlimited_Maximum, TimeSpan.Zero,
                                               TimeSpan.FromMinutes(firstLeaseTimeMinutes)))
        Dim newSession As New SessionSetting(sessionId, signatureIdentifier, firm, user, profile, compressionMode, cryptoMode, dataRepresentationMode, serializedTimeZoneInfo, userHostAddress, usage)
        SyncLock _sessionSettings
            If firstLeaseTime.Equals(TimeSpan.Zero) Then
                newSession.Unlimited = True
            Else
                newSession.ExpirationTime = Now.Add(firstLeaseTime)
            End If
            ' Dictionary.Add throws ArgumentException when the id already exists, and that happens
            ' before _keys is changed, so the two collections stay consistent.
            _sessionSettings.Add(sessionId, newSession)
            _keys.Add(sessionId)
            If RalsaliaEventSource.Instance.IsEnabled() Then
                RalsaliaEventSource.Instance.SvrNewSession(sessionId, user, _keys.Count())
            End If
        End SyncLock
        Return newSession
    End Function

    Public Shared Function ContainsSessionSetting(sessionId As String) As Boolean
        ' Expired sessions are purged first, so an expired id reports False.
        RemoveExpiredSessions()
        SyncLock _sessionSettings
            Return sessionId <> "" AndAlso _sessionSettings.ContainsKey(sessionId)
        End SyncLock
    End Function


    ''' <summary>
    ''' Each successful lookup slides a limited session's expiration to now plus the lease time.
    ''' With a zero lease the extension is 365 days. The expiration only moves later and is never
    ''' shortened.
    ''' </summary>
    Public Shared ReadOnly Property SessionSetting(sessionId As String) As SessionSetting
        Get
            Dim result As SessionSetting = Nothing
            RemoveExpiredSessions()
            If sessionId <> "" Then
                SyncLock _sessionSettings
                    If _sessionSettings.ContainsKey(sessionId) Then result = _sessionSettings(sessionId)
                    If result IsNot Nothing AndAlso Not result.Unlimited Then ' Only update expiration, if the session is limited...
                        ' For example, with a 3-minute lease and an expiration 5 minutes away, now
                        ' plus 3 minutes is earlier, so the expiration is left as it is.
                        Dim newExpire = Now.Add(If(_leaseTime.Equals(TimeSpan.Zero), New TimeSpan(365, 0, 0, 0), _leaseTime))
                        If newExpire > result.ExpirationTime Then result.ExpirationTime = newExpire
                    End If
                End SyncLock
            End If
            Return result
        End Get
    End Property

    Public Shared Sub RemoveSessionSetting(sessionId As String)
        If sessionId <> "" Then
            SyncLock _sessionSettings
                If _sessionSettings.ContainsKey(sessionId) Then
                    Dim session = _sessionSettings(sessionId)

                    ' The removal events run inside the lock, before and after the entry leaves
                    ' both collections. Handlers therefore see the session while it is still
                    ' registered.
                    RaiseEvent SessionRemoving(session)

                    _sessionSettings.Remove(sessionId)
                    _keys.Remove(sessionId)
                    If RalsaliaEventSource.Instance.IsEnabled() Then
                        RalsaliaEventSource.Instance.SvrSessionRemoved(sessionId, _keys.Count())
                    End If
                    RaiseEvent SessionRemoved(sessionId)
                End If
            End SyncLock
        End If

    End Sub

    ''' <summary>
    ''' Clears every session without raising any removal event and without calling OnExpired.
    ''' </summary>
    Public Shared Sub RemoveSessionSettings()
        SyncLock _sessionSettings
            _sessionSettings.Clear()
            _keys.Clear()
            RalsaliaEventSource.Instance.SvrSessionsRemoved()
        End SyncLock
    End Sub

    ''' <summary>
    ''' Walks _keys backwards so that RemoveAt(i) does not shift the indexes still to be visited.
    ''' </summary>
    Private Shared Sub RemoveExpiredSessions()
        If _unlimited Then Exit Sub
        LinkedSyncObjects.SyncLock(
            Sub()
                Dim currentTime = Now
                For i = _keys.Count - 1 To 0 Step -1
                    Dim sessionKey = _keys(i)
                    Dim session = If(sessionKey = "" OrElse Not _sessionSettings.ContainsKey(sessionKey), Nothing, _
                        _sessionSettings(sessionKey))
                    ' Unlimited sessions are never expired here, whatever their ExpirationTime.
                    If session IsNot Nothing AndAlso Not session.Unlimited AndAlso session.ExpirationTime < currentTime Then
                        ' The order is Removing events, removal from both collections, OnExpired,
                        ' logging, and then the Removed events, all inside the lock.
                        RaiseEvent SessionRemoving(session)
                        RaiseEvent ExpiredSessionRemoving(session)

                        _sessionSettings.Remove(sessionKey)
                        _keys.RemoveAt(i)
                        session.OnExpired()

                        If RalsaliaEventSource.Instance.IsEnabled() Then
                            RalsaliaEventSource.Instance.SvrExpiredSessionRemoved(sessionKey, _keys.Count())
                        End If

                        RaiseEvent SessionRemoved(sessionKey)
                        RaiseEvent ExpiredSessionRemoved(sessionKey)
                    End If
                Next

            End Sub, enumLinkedSyncObjects.SessionsList)
    End Sub


    Public Shared ReadOnly Property Sessions As ReadOnlyCollection(Of String)
        Get
            SyncLock _sessionSettings
                ' Returns a copy of the keys, so later session changes do not alter the collection
                ' the caller holds.
                Return New List(Of String)(_keys).AsReadOnly()
            End SyncLock
        End Get
    End Property

    Public Shared ReadOnly Property SessionSettings As SessionSetting()
        Get
            SyncLock _sessionSettings
                ' Returns a snapshot array. The SessionSetting objects themselves are shared with
                ' the manager.
                Return _sessionSettings.Values.ToArray()
            End SyncLock
        End Get
    End Property


#End Region

End Class
End Namespace
