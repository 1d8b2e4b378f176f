Imports Lib02.Security

Imports PatConstants

Namespace Communication

  Partial Public Class ServerConnectionWCF


#Region "constructor/destructor"

    ''' <summary>
    ''' Builds and opens WCF-backed ServerConnection instances. The shared constructor lifts the
    ''' request limit, the CreateServerConnection overloads only construct, and the OpenConnection
    ''' overloads construct and then call InitService, closing and discarding the object when it
    ''' does not report OK. OpenCurrentConnection builds a connection and hands it, together with
    ''' the previous current connection, to ServerConnection.ReplaceConnection, seeding the
    ''' application-wide security setting on first use. Overloads without a client id fall back to
    ''' Connection.ApplicationId, and the instance constructor attaches the callback object that the
    ''' service client later receives.
    ''' </summary>
    Shared Sub New()

      _maxSimultaneousServerRequests = Integer.MaxValue

    End Sub

    Public Shared Function CreateServerConnection(loginIdentity As Identity,
                                                  url As String,
                                                  securitySetting As SecuritySetting,
                                                  cultureInfo As String,
                                                  version As String,
                                                  Optional clientTypeIdent As ClientTypeIdentifier = Nothing) As ServerConnection

      ' Fills in Connection.ApplicationId as the client id, so both overloads end at the same
      ' constructor.
      Return CreateServerConnection(loginIdentity, url, securitySetting, cultureInfo, version, clientTypeIdent, Connection.ApplicationId)

    End Function

    Public Shared Function CreateServerConnection(ByVal loginIdentity As Identity,
                                                  ByVal url As String,
                                                  ByVal securitySetting As SecuritySetting,
                                                  ByVal cultureInfo As String,
                                                  ByVal version As String,
                                                  ByVal clientTypeIdent As ClientTypeIdentifier,
                                                  ByVal clientId As System.Xml.UniqueId) As ServerConnection

      ' Only constructs; nothing contacts the server until InitService or a service call reaches
      ' the Service property.
      Return New ServerConnectionWCF(loginIdentity,
                                     url,
                                     securitySetting,
                                     cultureInfo,
                                     version,
                                     clientTypeIdent,
                                     clientId)

    End Function

    ''' <summary>
    ''' Opens the connection to server "PatWinServer".
    ''' </summary>
    Public Shared Function OpenConnection(loginIdentity As Identity,
                                          url As String,
                                          securitySetting As SecuritySetting,
                                          cultureInfo As String,
                                          version As String) As ServerConnection

      ' Passes Nothing as client type, which then routes through the overload that adds
      ' Connection.ApplicationId.
      Dim sc As ServerConnection = CreateServerConnection(loginIdentity, url, securitySetting, cultureInfo, version, Nothing)
      ' A connection is returned only after InitService reports OK; any other code, including the
      ' empty-Url case, falls through to closing it.
      If sc.InitService = enumReturnCode.OK Then
        Return sc
      Else
        ' Closing releases what the failed initialization created, and the caller gets Nothing
        ' rather than a half-opened object.
        sc.CloseConnection()
        Return Nothing
      End If

    End Function

    ''' <summary>
    ''' Opens the connection to server "PatWinServer".
    ''' </summary>
    Public Shared Function OpenConnection(loginIdentity As Identity,
                                          url As String,
                                          securitySetting As SecuritySetting,
                                          cultureInfo As String,
                                          version As String,
                                          clientTypeIdent As ClientTypeIdentifier) As ServerConnection

      Dim sc As ServerConnection = CreateServerConnection(loginIdentity, url, securitySetting, cultureInfo, version, clientTypeIdent)
      If sc.InitService = enumReturnCode.OK Then
        Return sc
      Else
        sc.CloseConnection()
        Return Nothing
      End If

    End Function

    Public Shared Function OpenCurrentConnection(loginIdentity As Identity,
                                                 url As String,
                                                 securitySetting As SecuritySetting,
                                                 cultureInfo As String,
                                                 version As String,
                                                 Optional clientTypeIdent As ClientTypeIdentifier = Nothing) As enumReturnCode

      ' Remembers the current connection so it can be passed to ReplaceConnection and put back
      ' afterwards.
      Dim old As ServerConnection = ServerConnection.CurrentServerConnection
      Try
        ' The first security setting seen wins; later calls leave an existing application-wide
        ' setting alone.
        If BaseSecuritySetting.AppSecuritySetting Is Nothing Then
          BaseSecuritySetting.AppSecuritySetting = securitySetting
        End If

        ' The return code comes from ReplaceConnection, which receives both the new, not yet
        ' initialized connection and the previous one.
        Return ServerConnection.ReplaceConnection(CreateServerConnection(loginIdentity, url, securitySetting, cultureInfo, version, clientTypeIdent), old)

      Finally

        ' Runs on success and on exception, so CurrentServerConnection leaves this method holding
        ' the connection it had on entry.
        ServerConnection.CurrentServerConnection = old

      End Try

    End Function

    ''' <summary>
    ''' Creates a client instance to a WCF service.
    ''' </summary>
    ''' <param name="securitySetting">The security setting used for encryption.</param>
    Public Sub New(loginIdentity As Identity,
                   url As String,
                   securitySetting As SecuritySetting,
                   cultureInfo As String,
                   version As String,
                   Optional clientTypeIdent As ClientTypeIdentifier = Nothing)

      ' Delegates with Connection.ApplicationId as the client id.
      Me.New(loginIdentity, url, securitySetting, cultureInfo, version, clientTypeIdent, Connection.ApplicationId)

    End Sub

    ''' <summary>
    ''' Creates a client instance to a WCF service.
    ''' </summary>
    ''' <param name="securitySetting">The security setting used for encryption.</param>
    Public Sub New(ByVal loginIdentity As Identity,
                   ByVal url As String,
                   ByVal securitySetting As SecuritySetting,
                   ByVal cultureInfo As String,
                   ByVal version As String,
                   ByVal clientTypeIdent As ClientTypeIdentifier,
                   ByVal clientId As System.Xml.UniqueId)

      MyBase.New(loginIdentity, url, securitySetting, cultureInfo, version, clientTypeIdent, clientId)

      ' Set only after the base constructor returns, so _callback is still Nothing while the base
      ' constructor runs; CreateService later passes this object to Connection.GetService for
      ' server-to-client calls.
      _callback = New Callback(Me)

    End Sub

#End Region

  End Class


End Namespace 'Lib02.Communication
