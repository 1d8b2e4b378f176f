' Manages one client connection to the server service: InitService runs the login handshake,
' CreateSession turns the reply into the SessionSetting held in _session, and the close, ping and
' abort members reach the server through that session. A shared current connection, with a lazily
' built ThinClient, lets other code reach the active session through static properties.
' ReplaceConnection decides whether a new login reuses, closes or disposes the previous
' connection's session. The nested FileActions class, exposed through File, sends document
' operations as ContentStream requests tagged with the owner's session id and culture, and splits
' uploads and downloads into chunks linked by a transfer ticket. FileActions members read _session
' directly, so a login must have created a session before they are called, and Connect and
' Disconnect keep a locked map of master threads to their slave threads.
Imports System.IO
Imports System.Threading
Imports System.ComponentModel
Imports System.Security.Cryptography

Imports PatConstants
Imports Lib02.Security
Imports Lib02.Exceptions
Imports Lib02.Communication.IO

Namespace Communication
    Partial Public MustInherit Class ServerConnection
        Implements IPatWinServiceWCF, IDisposable

#Region "Fields"

        ''' <summary>
        ''' Set by Dispose(Boolean) so that a second Dispose call does not close the connection
        ''' again.
        ''' </summary>
        Private _disposed As Boolean

        ''' <summary>
        ''' Credentials used for the handshake; InitService and CreateSession write back to it
        ''' (resolved user, alias, password rule, crypto mode, server error text, password expiry).
        ''' </summary>
        Private _loginIdentity As Identity
        ''' <summary>
        ''' Returned by the overridable Url property and passed into InitServiceException when the
        ''' handshake throws InvalidOperationException.
        ''' </summary>
        Private _url As String
        ''' <summary>
        ''' Supplies the signature identifier, compression, crypto and representation modes for the
        ''' login request, and verifies the server's signature on the reply.
        ''' </summary>
        Private _securitySetting As SecuritySetting
        ''' <summary>
        ''' Culture name placed on every Protocol and ContentStream this class builds, except the
        ''' abort request, which uses the invariant culture.
        ''' </summary>
        Private _cultureInfo As String

        ' used to validate compatibility
        Private _version As String

        ' used to distinguish client type (only if client supports login via 3rd party devices)
        Private _clientTypeIdent As ClientTypeIdentifier

        ''' <summary>
        ''' Filled from the "serverIdentifier" parameter of the InitService response;
        ''' ReplaceConnection compares it to decide whether two connections talk to the same server.
        ''' </summary>
        Private _serverIdentifier As String ' the server type

        ' to be shared among all instances of these classes
        Private Shared _currentServerConnection As ServerConnection
        ''' <summary>
        ''' Cache for CurrentThinClient; it is reset whenever the current connection changes or is
        ''' closed, so it never outlives the connection it was built for.
        ''' </summary>
        Private Shared _currentThinClient As ThinClient

        ''' <summary>
        ''' Session created by CreateSession; it is cleared by the close methods and exchanged by
        ''' SwapSessions, always through SetSession.
        ''' </summary>
        Private _session As SessionSetting
        ''' <summary>
        ''' Maps each master thread to the set of slave threads connected to it; every access in
        ''' this class happens under a SyncLock on the dictionary itself.
        ''' </summary>
        Protected _threadRelationships As New Dictionary(Of Thread, HashSet(Of Thread))

        ''' <summary>
        ''' Shared across all connections; it is written only when a login is refused as
        ''' clientToOldOrIncompatible and the reply carries a "ClientXml" header, and it is not
        ''' cleared here.
        ''' </summary>
        Private Shared _clientUpdateInfoXML As String

#End Region

        ''' <summary>
        ''' Uses Connection.ApplicationId as the client id, so this is equivalent to calling the
        ''' full constructor without an explicit id.
        ''' </summary>
        Sub New(ByVal loginIdentity As Identity, ByVal url As String, ByVal securitySetting As SecuritySetting, ByVal cultureInfo As String, ByVal version As String, Optional ByVal clientTypeIdent As ClientTypeIdentifier = Nothing)
            Me.New(loginIdentity, url, securitySetting, cultureInfo, version, clientTypeIdent, Connection.ApplicationId)
        End Sub

        ''' <summary>
        ''' Only stores the settings; no network traffic happens until InitService is called.
        ''' </summary>
        Sub New(ByVal loginIdentity As Identity, ByVal url As String, ByVal securitySetting As SecuritySetting, ByVal cultureInfo As String, ByVal version As String, ByVal clientTypeIdent As ClientTypeIdentifier, ByVal clientId As System.Xml.UniqueId)
            ' FileActions keeps a reference back to this instance, so its requests always use this
            ' connection's current session.
            File = New FileActions(Me)
            _loginIdentity = loginIdentity
            _url = url
            _securitySetting = securitySetting
            _cultureInfo = cultureInfo
            _version = version
            _clientTypeIdent = clientTypeIdent
            ' A Nothing clientId falls back to Connection.ApplicationId.
            Me.ClientId = If(clientId, Connection.ApplicationId)
        End Sub

#Region "Dispose"

        ''' <summary>
        ''' CloseConnection runs only for an explicit Dispose (disposing = True) and only on the
        ''' first call; the flag is set in either case.
        ''' </summary>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not _disposed Then
                If disposing Then CloseConnection()
            End If
            ' Set outside the If, so a later Dispose(True) after a Dispose(False) also skips
            ' CloseConnection.
            _disposed = True
        End Sub

        ''' <summary>
        ''' SuppressFinalize follows the standard dispose pattern, because the connection has
        ''' already been closed at this point.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' Closes this connection's own session; this does nothing if _session is Nothing.
        ''' </summary>
        Public Sub CloseConnection()
            CloseConnection(_session)
        End Sub

        ''' <summary>
        ''' Closes another connection's session through this instance's channel and culture, then
        ''' clears that instance's session, because the SessionSetting overload only clears _session
        ''' when it matches this instance's own session.
        ''' </summary>
        Public Sub CloseConnection(ByVal instance As ServerConnection)
            If instance IsNot Nothing Then
                CloseConnection(instance._session)
                ' Needed because CloseConnection(SessionSetting) compares against this instance's
                ' _session, not the other instance's.
                instance.SetSession(Nothing)
            End If
        End Sub

        ''' <summary>
        ''' Overridable hook: the server is told to exit the session, and _session is cleared only
        ''' if the closed session is this instance's own.
        ''' </summary>
        Protected Overridable Sub CloseConnection(ByVal session As SessionSetting)
            If session IsNot Nothing Then
                CloseConnection(session.SessionId)
                ' Reference comparison, so closing a session that belongs to another instance
                ' leaves this connection's session in place.
                If session Is _session Then SetSession(Nothing)
            End If
        End Sub

        ''' <summary>
        ''' Builds the exit request; user, firm and host address are copied from the
        ''' SessionManager's record when one exists, otherwise the request goes out with only the
        ''' session id and culture.
        ''' </summary>
        Private Sub CloseConnection(ByVal sessionId As String)
            Dim request As New Protocol(sessionId, _cultureInfo)
            ' The record must be read before RemoveSessionSetting below, which drops it.
            Dim session = SessionManager.SessionSetting(sessionId)
            If session IsNot Nothing Then
                request.Headers.User = session.User
                request.Headers.Firm = session.Firm
                request.Headers.UserHostAddress = session.UserHostAddress
            End If
            ' The session id travels both in the protocol and, protected by DataProtector against
            ' the request itself, as the "sessionId" parameter.
            request.Parameters("sessionId") = Global.Lib02.Security.DataProtector.Protect(request, sessionId)
            ExitService(request)
            ' The local record is removed after ExitService, whatever the server answered.
            SessionManager.RemoveSessionSetting(sessionId)
        End Sub

        ''' <summary>
        ''' Clears both shared fields even if closing throws nothing, so the next CurrentThinClient
        ''' call returns Nothing until a new current connection is set.
        ''' </summary>
        Public Shared Sub CloseCurrentConnection()
            If _currentServerConnection IsNot Nothing Then _currentServerConnection.CloseConnection()
            _currentServerConnection = Nothing
            _currentThinClient = Nothing
        End Sub

#End Region

        ''' <summary>
        ''' Setting a different connection drops the cached ThinClient; setting the same instance
        ''' again keeps it.
        ''' </summary>
        Public Shared Property CurrentServerConnection() As ServerConnection
            Get
                Return _currentServerConnection
            End Get
            Set(ByVal value As ServerConnection)
                ' Reference comparison, so assigning the already current connection does not
                ' discard the ThinClient.
                If Not _currentServerConnection Is value Then
                    _currentServerConnection = value
                    _currentThinClient = Nothing
                End If
            End Set
        End Property

        ''' <summary>
        ''' Returns Nothing when no current connection is set, instead of throwing.
        ''' </summary>
        Public Shared ReadOnly Property CurrentServerIdentifier() As String
            Get
                Return If(_currentServerConnection IsNot Nothing, _currentServerConnection._serverIdentifier, Nothing)
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing when there is no current connection or it has no session yet.
        ''' </summary>
        Public Shared ReadOnly Property CurrentSession() As SessionSetting
            Get
                Return If(_currentServerConnection IsNot Nothing, _currentServerConnection._session, Nothing)
            End Get
        End Property

        ''' <summary>
        ''' Guards against both a missing connection and a missing session before reading SessionId.
        ''' </summary>
        Public Shared ReadOnly Property CurrentSessionId() As String
            Get
                Return If(_currentServerConnection IsNot Nothing AndAlso _currentServerConnection._session IsNot Nothing, _currentServerConnection._session.SessionId, Nothing)
            End Get
        End Property

        ''' <summary>
        ''' Lazily creates one ThinClient per current connection; later calls return the cached
        ''' instance until the current connection changes.
        ''' </summary>
        Public Shared ReadOnly Property CurrentThinClient() As ThinClient
            Get
                If _currentServerConnection Is Nothing Then Return Nothing
                ' The ThinClient is built with only the connection; the other arguments are
                ' Nothing and 0.
                If _currentThinClient Is Nothing Then _currentThinClient = ThinClient.CreateInstance(_currentServerConnection, Nothing, Nothing, Nothing, 0)
                Return _currentThinClient
            End Get
        End Property

        Public ReadOnly Property CultureInfo() As String
            Get
                Return _cultureInfo
            End Get
        End Property

        Public ReadOnly Property LoginIdentity() As Identity
            Get
                Return _loginIdentity
            End Get
        End Property

        Public ReadOnly Property ServerIdentifier() As String
            Get
                Return _serverIdentifier
            End Get
        End Property

        Public ReadOnly Property Version() As String
            Get
                Return _version
            End Get
        End Property

        Public ReadOnly Property ClientTypeIdent() As ClientTypeIdentifier
            Get
                Return _clientTypeIdent
            End Get
        End Property

        ''' <summary>
        ''' The base class reports no pool state; derived classes may override this.
        ''' </summary>
        Public Overridable ReadOnly Property ConnectionPoolState() As Lib02.Communication.ConnectionPoolState
            Get
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property Session() As SessionSetting
            Get
                Return _session
            End Get
        End Property

        ''' <summary>
        ''' Every change of _session in this class outside CreateSession goes through here, so
        ''' overrides see sessions being cleared and swapped.
        ''' </summary>
        Protected Overridable Sub SetSession(ByVal value As SessionSetting)

            _session = value

        End Sub

        Public ReadOnly Property SecuritySetting() As SecuritySetting
            Get
                Return _securitySetting
            End Get
        End Property

        ''' <summary>
        ''' Overridable so derived connections can report a different address than the one passed to
        ''' the constructor.
        ''' </summary>
        Public Overridable ReadOnly Property Url() As String
            Get
                Return _url
            End Get
        End Property

        ''' <summary>
        ''' Set during a failed login by CreateSession; see the shared field for when it changes.
        ''' </summary>
        Public Shared ReadOnly Property ClientUpdateInfoXML() As String
            Get
                Return _clientUpdateInfoXML
            End Get
        End Property

        '****f* ServerConnection/Connect
        ' NAME
        '   Connect
        ' FUNCTION
        '   Registers a slave thread with a master thread. The slave thread
        '   will be added to the list of threads connected to the master
        '   thread if it was not already connected. The list is created when
        '   the first slave thread connects to the master thread.
        ' INPUTS
        '   Master thread - specifies the thread shared by the slaves
        '   Slave thread - specifies another thread which wants to be connected to the
        '                  master thread. 
        ' SEE ALSO
        '   Disconnect
        ' SOURCE
        Protected Friend Sub Connect(ByVal masterThread As Thread, ByVal slaveThread As Thread)

            ' The dictionary doubles as the lock object, so Connect and Disconnect never modify
            ' the map at the same time.
            SyncLock _threadRelationships
                Dim slaves As HashSet(Of Thread)
                If _threadRelationships.ContainsKey(masterThread) Then
                    slaves = _threadRelationships(masterThread)
                Else
                    slaves = New HashSet(Of Thread)
                    _threadRelationships.Add(masterThread, slaves)
                End If
                ' HashSet.Add ignores a slave that is already registered, so connecting twice
                ' leaves one entry.
                slaves.Add(slaveThread)
            End SyncLock

        End Sub
        '*******

        '****f* ServerConnection/Disconnect
        ' NAME
        '   Disconnect
        ' FUNCTION
        '   Releases the connection between a master thread and a slave thread.
        '   If the slave thread was the last one connected to the master
        '   thread, the master thread is removed from the list as well.
        ' INPUTS
        '   Master thread - specifies the thread which shares a connection
        '   Slave thread - specifies a thread which wants to give up control over
        '                  the connection of a master thread
        ' SEE ALSO
        '   Connect
        Protected Friend Sub Disconnect(ByVal masterThread As Thread, ByVal slaveThread As Thread)

            ' Same lock as Connect; an unknown master thread is ignored.
            SyncLock _threadRelationships
                If _threadRelationships.ContainsKey(masterThread) Then
                    Dim slaves As HashSet(Of Thread) = _threadRelationships(masterThread)
                    slaves.Remove(slaveThread)
                    ' The master's entry is removed once its last slave leaves, so ContainsKey
                    ' shows whether any slave is still attached.
                    If slaves.Count = 0 Then _threadRelationships.Remove(masterThread)
                End If

            End SyncLock
        End Sub
        '********

        Public Overridable Function AbortRequest(ByVal requestId As String) As Boolean

            ' Without a request id or a session, nothing is sent and the abort counts as failed.
            If String.IsNullOrEmpty(requestId) OrElse _session Is Nothing Then Return False

            ' The abort request carries the invariant culture and the id of the request to cancel,
            ' not this connection's culture.
            Dim request As New Protocol(_session.SessionId, System.Globalization.CultureInfo.InvariantCulture.Name, requestId)
            ' StackTrace(1, True) skips GetStackTrace's own frame, so the recorded trace starts at
            ' AbortRequest and shows who asked for the abort.
            request.Headers.ClientStackTrace = GetStackTrace()
            ETWLogging.RalsaliaEventSource.Instance.Error("Request abborted: " & request.Headers.ClientStackTrace)
            Dim response As Protocol = GenQuery(request)
            ' True only if the server answered and reported success; a missing response counts as
            ' failure.
            Return response IsNot Nothing AndAlso response.Headers.ErrorCode = enumReturnCode.success
        End Function

        Private Function GetStackTrace() As String
            Return New StackTrace(1, True).ToString()
        End Function

        ''' <summary>
        ''' Interprets the login reply: on an accepted, optionally signature-checked reply it
        ''' unwraps the client session key and creates the SessionSetting; otherwise it maps the
        ''' reply to an error code.
        ''' </summary>
        Private Function CreateSession(ByVal response As Protocol, ByVal rsa As RSACryptoServiceProvider, ByVal serializedTimeZoneInfo As String) As enumReturnCode

            ' The first response value is the server's session id; an empty id means the server
            ' refused the login.
            Dim serverSessionId As String = response(0, Nothing)
            ' A session is accepted when the server gave an id and, if AuthenticatedServerRequired
            ' is set, the Signature header is present, valid Base64 and verifies as a signature
            ' over the UTF-8 bytes of the TransferKey under the SignatureIdentifier.
            If serverSessionId <> "" AndAlso (Not _securitySetting.AuthenticatedServerRequired OrElse (response.Headers(Headers.enumKeys.Signature) <> "" AndAlso Global.Lib02.Security.DataProtector.CanConvertFromBase64String(response.Headers(Headers.enumKeys.Signature)) AndAlso _securitySetting.VerifySignedHash(Convert.FromBase64String(response.Headers(Headers.enumKeys.Signature)), System.Text.Encoding.UTF8.GetBytes(response.Headers.TransferKey), response.Headers.SignatureIdentifier))) Then
                ' The TransferKey was encrypted by the server with the RSA public key from
                ' InitService; decrypting it with the private key gives AES-encrypted key
                ' material, kept as Base64 for the next step.
                Dim clientSessionId As String = Convert.ToBase64String(rsa.Decrypt(Convert.FromBase64String(response.Headers.TransferKey), False))
                ' The AES key comes from the hash of the new password when one is set, otherwise
                ' from the current password, matching the password used to encrypt the public key
                ' in InitService.
                Dim hashPWD As Byte() = SessionSetting.GetPasswordHash(If(String.IsNullOrEmpty(_loginIdentity.NewPassword), _loginIdentity.Password, _loginIdentity.NewPassword))
                Using aes = DirectCast(BaseCryptoProvider.CryptoProviderFactory(enumCryptoMode.AES, hashPWD), AESCryptoProvider)
                    ' A failed AES decryption means the key material cannot be used, and the login
                    ' is reported as internalServerError before any session exists.
                    If Not aes.DecryptString(clientSessionId, clientSessionId) Then Return enumReturnCode.internalServerError
                    ' The crypto mode chosen by the server overrides the one requested by the
                    ' client.
                    _loginIdentity.CryptoMode = response.Headers.CryptoMode
                    ' The new session is registered with the SessionManager and stored in _session
                    ' using the server's session id, the modes the server chose and the client's
                    ' serialized time zone.
                    _session = SessionManager.CreateSession(_loginIdentity.Firm, _loginIdentity.User, "", response.Headers.SignatureIdentifier, response.Headers.CompressionMode, response.Headers.CryptoMode, response.Headers.DataRepresentationMode, serializedTimeZoneInfo, serverSessionId, 0.0, response.Headers.UserHostAddress)
                    ' The decrypted string is XML key material for the session's crypto provider,
                    ' which later packets use.
                    _session.CryptoProvider.FromXmlString(clientSessionId)
                    ' The hash is kept so that later packets can use the same password-derived
                    ' key.
                    _session.SetPasswordHash(hashPWD) ' for further packets
                    ' Single.MinValue serves as the "missing" value, so the expiry is copied only
                    ' when the server sent PassWdExpiredInDays.
                    If response.Parameters("PassWdExpiredInDays", Single.MinValue) > Single.MinValue Then _loginIdentity.PasswdExpiresInDays = CType(response.Parameters("PassWdExpiredInDays", Single.MinValue), Single)
                End Using
                ' True when the code is clientToOldOrIncompatible, userPasswordWillExpire or
                ' thisCrmPasswordMustBeChanged; these warnings still produce a session, accept the
                ' password and return success.
                If Not (response.Headers.ErrorCode <> enumReturnCode.clientToOldOrIncompatible AndAlso response.Headers.ErrorCode <> enumReturnCode.userPasswordWillExpire) OrElse response.Headers.ErrorCode = enumReturnCode.thisCrmPasswordMustBeChanged Then
                    _loginIdentity.AcceptPassword()
                    Return enumReturnCode.success
                Else
                    ' For any other code, the password is accepted only on success, and the
                    ' server's code is returned unchanged, although _session has already been set.
                    If response.Headers.ErrorCode = enumReturnCode.success Then _loginIdentity.AcceptPassword()
                    Return response.Headers.ErrorCode
                End If
            ElseIf serverSessionId = "" Then
                ' Only a version rejection carrying a ClientXml header updates the shared
                ' ClientUpdateInfoXML.
                If response.Headers.ErrorCode = enumReturnCode.clientToOldOrIncompatible AndAlso response.Headers("ClientXml", Nothing) IsNot Nothing Then ' will be used in the future to inform the user about newer, but compatible versions! "info" or "warning" attributes will display a corresponding pop-up.
                    _clientUpdateInfoXML = response.Headers("ClientXml", Nothing)
                End If
                Return response.Headers.ErrorCode
            Else
                ' A session id arrived but the signature check failed; an unknown signature
                ' identifier is reported as not allowed, a known one as invalid.
                If Not _securitySetting.IsKnownAuthentication(response.Headers.SignatureIdentifier) Then
                    Return enumReturnCode.securityAuthenticationNotAllowed
                Else
                    Return enumReturnCode.securityAuthenticationInvalid
                End If
            End If

        End Function

        ''' <summary>
        ''' Runs the login handshake: a fresh RSA key pair is created, its public key is sent
        ''' AES-encrypted with the password, and the reply is passed to CreateSession; the result
        ''' code comes from CreateSession unless the server does not answer.
        ''' </summary>
        Public Overridable Function InitService() As enumReturnCode

            ' A new key pair is created for each login, so the session key from one handshake
            ' cannot be decrypted with another handshake's key.
            Dim rsa As New RSACryptoServiceProvider()
            ' ToXmlString(False) exports only the public parameters; the private key stays in rsa
            ' for CreateSession.
            Dim publicKey As String = rsa.ToXmlString(False)
            Dim signature As String = Nothing
            ' The local time zone is serialized once and used both in the request and in the
            ' session that CreateSession creates.
            Dim serializedTimeZoneInfo As String = TimeZoneInfo.Local.ToSerializedString()
            ' Doppelte Verschlüsselung, um Datenkompromittierung im Falle eines Schlüsselbruchs (erst asymm. dann symm.)  zu vermeiden. 
            ' Ein eventueller Schlüsselbruch kann nur z.B. die Kommunikation eines Tages und nicht die gesamte Kommunikation 
            ' kompromitieren.
            If _securitySetting.SignatureIdentifier <> "" Then signature = Convert.ToBase64String(_securitySetting.SignData(System.Text.Encoding.UTF8.GetBytes(publicKey)))
            ' The signature above covers the plain public key; only afterwards is the key
            ' encrypted in place, using the new password if set and the current password
            ' otherwise.
            Using aes = DirectCast(BaseCryptoProvider.CryptoProviderFactory(enumCryptoMode.AES, If(String.IsNullOrEmpty(_loginIdentity.NewPassword), _loginIdentity.Password, _loginIdentity.NewPassword)), AESCryptoProvider)
                aes.EncryptString(publicKey, publicKey)
            End Using

            ' The login request carries the user, firm, culture, encrypted public key, signature
            ' identifier and signature, the requested compression, crypto and data-representation
            ' modes, and the unknown return code.
            Dim request As New Protocol(_loginIdentity.User, _loginIdentity.Firm, _cultureInfo, publicKey, _securitySetting.SignatureIdentifier, signature, _securitySetting.CompressionMode, _securitySetting.CryptoMode, _securitySetting.DataRepresentationMode, enumReturnCode.unknown)
            request.Parameters("version") = _version
            If _clientTypeIdent IsNot Nothing Then
                request.Parameters("clientType") = _clientTypeIdent.Type.ToString
                request.Parameters("clientTypeSignature") = _clientTypeIdent.Signature
            End If
            request.Parameters("SerializedTimeZoneInfo") = serializedTimeZoneInfo

            ' The signature is always built from the current password, even when a new password is
            ' being set.
            request.Parameters("PasswordSignature") = CommonFunctions.GetPasswordSignature(_loginIdentity.Password)
            ' attach new password on user request 
            If _loginIdentity.NewPassword <> "" AndAlso _loginIdentity.Password <> "" AndAlso _loginIdentity.Password <> _loginIdentity.NewPassword Then
                ' The new password is encrypted with the current password as key, so it is sent
                ' only when both passwords are set and different.
                Using aes = DirectCast(BaseCryptoProvider.CryptoProviderFactory(enumCryptoMode.AES, _loginIdentity.Password), AESCryptoProvider)
                    Dim hash As String = Nothing
                    aes.EncryptString(_loginIdentity.NewPassword, hash)
                    request.Parameters("newPassword") = hash
                End Using
            End If

            Dim response As Protocol = Nothing

            Try
                ' Calls the overload that sends the request; a Nothing response is reported as
                ' internalError without touching the login identity.
                response = InitService(request)
                If response Is Nothing Then Return enumReturnCode.internalError
                ' Stored before CreateSession runs, so the identifier is known even when the login
                ' is refused.
                _serverIdentifier = CType(response.Parameters("serverIdentifier"), String)
                ' If the server resolved the login to a different user name, the identity takes
                ' the server's name and keeps the entered name as UserAlias.
                If response.Headers.User <> request.Headers.User Then
                    _loginIdentity.User = response.Headers.User
                    _loginIdentity.UserAlias = request.Headers.User
                End If
                ' The password rule is copied only when the server sent one, so an earlier rule
                ' survives otherwise.
                If response.Parameters("PasswordRule") IsNot Nothing Then _loginIdentity.PasswordRule = CType(response.Parameters("PasswordRule"), String)
                _loginIdentity.LastServerErrorMsg = response.Headers.ErrorText
                ' rsa must still be usable here, because CreateSession decrypts the TransferKey
                ' with its private key.
                Return CreateSession(response, rsa, serializedTimeZoneInfo)

            Catch ex As InvalidOperationException
                ' Only InvalidOperationException is wrapped, together with the URL; other
                ' exceptions pass through unchanged.
                Throw New InitServiceException(Url, ex)
            Finally
                ' Runs after CreateSession has finished with the key, on every path including
                ' early returns.
                rsa.Dispose()
            End Try

        End Function

        ''' <summary>
        ''' Pings through this connection's own session; without a session the result is False and
        ''' no request is sent.
        ''' </summary>
        Public Function Ping() As Boolean
            Return Ping(_session)
        End Function

#Region "Ping"

        '****if* ServerConnection/Ping
        ' NAME
        '   Ping -- find out if the master thread database connection is still open.
        ' FUNCTION
        '   The sub needs a valid client-server-session to be executed. Therefore,
        '   it exists one method to specify this session directly and another one
        '   to use the master thread's default session set by this object.
        ' INPUTS
        '   clientSession - a string specifying the id of a client-server-session
        '   clientServerSession - a clsSession object specifying a valid session
        ' RETURN VALUE
        '   Boolean -- True if all went well, False in case of a database connection error
        '              which would surely happen if the database connectionis not open
        ' SEE ALSO
        '   clsServerConnection.Ping
        ' SOURCE
        Public Function Ping(ByVal session As SessionSetting) As Boolean
            ' A missing session returns False without any server call.
            If session Is Nothing Then Return False
            Return Ping(session.SessionId)
        End Function
        '*******

        Public Function Ping(ByVal session As SessionSetting, ByVal transactionId As String) As Boolean
            ' Same guard as Ping(SessionSetting); the transaction id is passed on.
            If session Is Nothing Then Return False
            Return Ping(session.SessionId, transactionId)
        End Function

        ''' <summary>
        ''' Sends a bare protocol with only the session id and culture, without any query.
        ''' </summary>
        Friend Function Ping(ByVal sessionId As String) As Boolean
            Return Ping(New Protocol(sessionId, _cultureInfo))
        End Function

        '****if* ServerConnection/Ping
        ' NAME
        '   Ping -- find out if the database is still available.
        ' FUNCTION
        '   The sub needs a valid client-server-session to be executed. Therefore,
        '   it exists one method to specify this session directly and another one
        '   to use the default session set by this object.
        ' INPUTS
        '   clientSession - a string specifying the id of a client-server-session
        '   clientServerSession - a clsSession object specifying a valid session
        ' RETURN VALUE
        '   Boolean -- True if all went well, False in case of error
        ' SEE ALSO
        '   clsServerConnection.ping
        ' SOURCE
        Friend Function Ping(ByVal sessionId As String, ByVal transactionId As String) As Boolean
            ' The request is disposed when the ping returns.
            Using request = New Protocol(sessionId, _cultureInfo)
                ' The ReqRes uses this connection's culture, so the query is serialized under that
                ' culture.
                Dim reqRes As New ReqRes(New System.Globalization.CultureInfo(_cultureInfo), Nothing, Nothing)
                ' Adds a single "Ping" query for the login firm with the given transaction id, so
                ' the server runs it in the context of that transaction.
                reqRes.Request.AddQuery(_loginIdentity.Firm, Nothing, "Ping", transactionId, Nothing)
                ' The serialized query is protected with DataProtector against the request and
                ' travels as the "Request" parameter.
                request.Parameters("Request") = Global.Lib02.Security.DataProtector.Protect(request, reqRes.Request.Result(enumDataRepresentationMode.Default))

                Return Ping(request)
            End Using
        End Function
        '*******

#End Region

        ''' <summary>
        ''' Logs in with newServerConnection and, on success, makes it the caller's current
        ''' connection; the old connection's session is reused, closed or disposed depending on how
        ''' the two compare.
        ''' </summary>
        Public Shared Function ReplaceConnection(ByVal newServerConnection As ServerConnection, ByRef ioCurrentServerConnection As ServerConnection) As enumReturnCode

            ' A Nothing replacement closes and clears the old connection and is reported as
            ' internalError.
            If newServerConnection Is Nothing Then
                If ioCurrentServerConnection IsNot Nothing Then
                    ioCurrentServerConnection.CloseConnection()
                    ioCurrentServerConnection = Nothing
                End If
                Return enumReturnCode.internalError
            End If

            ' The new connection must log in before it can be compared with the old one.
            Dim returnCode As enumReturnCode = newServerConnection.InitService()

            If returnCode = enumReturnCode.success Then
                If ioCurrentServerConnection IsNot Nothing Then
                    ' Connections to different servers share nothing, so the old one is only
                    ' closed (not disposed) in that branch.
                    If newServerConnection.ServerIdentifier = ioCurrentServerConnection.ServerIdentifier Then
                        ' Reuse requires the same identity, an equal session and an old session
                        ' that still answers a ping; for example, a repeated login with the same
                        ' user and a live session keeps the old session.
                        If newServerConnection.LoginIdentity.Equals(ioCurrentServerConnection.LoginIdentity) AndAlso newServerConnection.Session.Equals(ioCurrentServerConnection.Session) _
                            AndAlso newServerConnection.Ping(ioCurrentServerConnection.Session) Then
                            ' After the swap the new connection holds the old, still open session,
                            ' and the old connection holds the session just created.
                            newServerConnection.SwapSessions(ioCurrentServerConnection)
                            ioCurrentServerConnection.CloseConnection()
                        Else
                            ' The old session is closed through the new connection, which also
                            ' clears it from the old instance, and the old connection is then
                            ' disposed.
                            newServerConnection.CloseConnection(ioCurrentServerConnection)
                            ioCurrentServerConnection.Dispose()
                        End If
                    Else
                        ' The old connection is closed but not disposed.
                        ioCurrentServerConnection.CloseConnection()
                    End If
                End If
                ' The caller's reference is replaced only after a successful login.
                ioCurrentServerConnection = newServerConnection
            Else
                ' A failed login closes the new connection's session (if any) and leaves the
                ' caller's current connection untouched.
                newServerConnection.CloseConnection()
            End If

            Return returnCode

        End Function

        ''' <summary>
        ''' Exchanges the sessions of two connections through SetSession so that overrides see both
        ''' changes; a Nothing instance is ignored.
        ''' </summary>
        Public Sub SwapSessions(ByVal instance As ServerConnection)

            If instance IsNot Nothing Then
                Dim session = _session
                ' The local copy keeps this instance's session alive while it is replaced.
                SetSession(instance._session)
                instance.SetSession(session)
            End If

        End Sub

#Region "Imports / Exports"

        ''' <summary>
        ''' Sends document operations for the owning connection; every request is a ContentStream
        ''' built from the owner's session id and culture, so the owner must have a session,
        ''' otherwise reading SessionId throws a NullReferenceException.
        ''' </summary>
        Private Class FileActions
            Inherits Lib02.Communication.FileActions

            ''' <summary>
            ''' The connection whose session and request methods are used.
            ''' </summary>
            Private nmOwner As ServerConnection

            ''' <summary>
            ''' Created once per ServerConnection in its constructor.
            ''' </summary>
            Friend Sub New(ByVal owner As ServerConnection)
                nmOwner = owner
            End Sub

#Region "CancelCheckOut"

            ''' <summary>
            ''' Each overload pair addresses the resource either by a ResourceInfo or by object type
            ''' id and object id; the request is disposed after the call, and the response goes to
            ''' the caller.
            ''' </summary>
            Public Overrides Function CancelCheckOut(ByVal detail As ResourceInfo) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    Return nmOwner.GenContentStreamRequest(enumContentStreamAction.cancelCheckOut, request)
                End Using
            End Function

            Public Overrides Function CancelCheckOut(ByVal objectTypeId As ObjectTypeId, ByVal objectId As String) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ObjectId = objectId, .ObjectTypeId = CType(objectTypeId, String)}
                    Return nmOwner.GenContentStreamRequest(enumContentStreamAction.cancelCheckOut, request)
                End Using
            End Function

#End Region

#Region "CheckIn"

            ''' <summary>
            ''' The "major" and "checkInComment" values travel as extended properties of the
            ''' request.
            ''' </summary>
            Public Overrides Function CheckIn(ByVal detail As ResourceInfo, ByVal major As Boolean, ByVal checkInComment As String) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    request.ExtendedProperty("major") = major
                    request.ExtendedProperty("checkInComment") = checkInComment
                    Return nmOwner.GenContentStreamRequest(enumContentStreamAction.checkIn, request)
                End Using
            End Function

            Public Overrides Function CheckIn(ByVal objectTypeId As ObjectTypeId, ByVal objectId As String, ByVal major As Boolean, ByVal checkInComment As String) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ObjectId = objectId, .ObjectTypeId = CType(objectTypeId, String)}
                    request.ExtendedProperty("major") = major
                    request.ExtendedProperty("checkInComment") = checkInComment
                    Return nmOwner.GenContentStreamRequest(enumContentStreamAction.checkIn, request)
                End Using
            End Function

#End Region

#Region "CheckOut"

            ''' <summary>
            ''' Reduces the response to a result: False when there is no response, True when it has
            ''' no Failure, otherwise its Failure.
            ''' </summary>
            Public Overrides Function CheckOut(ByVal detail As ResourceInfo) As Lib02.Common.Generic.Response(Of Boolean)
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    Dim response = nmOwner.GenContentStreamRequest(enumContentStreamAction.checkOut, request)
                    ' A missing response counts as failure.
                    If response Is Nothing Then Return False

                    Try
                        ' The response is disposed by the Finally block after the return value has
                        ' been taken.
                        If response.Failure Is Nothing Then Return True
                        Return response.Failure

                    Finally
                        ' The caller only gets the result, never the response, so it is disposed
                        ' here.
                        response.Dispose()
                    End Try
                End Using
            End Function

            Public Overrides Function CheckOut(ByVal objectTypeId As ObjectTypeId, ByVal objectId As String) As Lib02.Common.Generic.Response(Of Boolean)
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ObjectId = objectId, .ObjectTypeId = CType(objectTypeId, String)}
                    Dim response = nmOwner.GenContentStreamRequest(enumContentStreamAction.checkOut, request)
                    If response Is Nothing Then Return False

                    Try
                        If response.Failure Is Nothing Then Return True
                        Return response.Failure

                    Finally
                        response.Dispose()
                    End Try
                End Using
            End Function

#End Region

#Region "FinalizeMovement"

            ''' <summary>
            ''' Reports how a movement ended; this overload sends the given success flag with a
            ''' Nothing check-in comment.
            ''' </summary>
            Protected Friend Overrides Function FinalizeMovement(ByVal detail As ResourceInfo, ByVal success As Boolean) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    request.ExtendedProperty("success") = success
                    request.ExtendedProperty("checkinComment") = Nothing
                    Return nmOwner.GenContentStreamRequest(enumContentStreamAction.finalizeMovement, request)
                End Using
            End Function

            ''' <summary>
            ''' This overload always reports success and sends the given comment.
            ''' </summary>
            Protected Friend Overrides Function FinalizeMovement(ByVal detail As ResourceInfo, ByVal checkinComment As String) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    request.ExtendedProperty("success") = True
                    request.ExtendedProperty("checkinComment") = checkinComment
                    Return nmOwner.GenContentStreamRequest(enumContentStreamAction.finalizeMovement, request)
                End Using
            End Function

#End Region

#Region "Create"

            ''' <summary>
            ''' Sends the optional content within the single create request; PreserveContent is set
            ''' on the request.
            ''' </summary>
            Public Overrides Function Create(ByVal detail As ResourceInfo, Optional ByVal content As Stream = Nothing) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Content = content, .Detail = detail, .PreserveContent = True}
                    Return nmOwner.GenContentStreamRequest(enumContentStreamAction.createDocument, request)
                End Using
            End Function

            ''' <summary>
            ''' The predefined folder is converted to an ObjectTypeId and then to its string form;
            ''' the file name is used as the object id.
            ''' </summary>
            Public Overrides Function Create(ByVal objectTypeId As ObjectTypeId.PredefinedFolder, ByVal fileName As String,
                                             Optional ByVal content As Stream = Nothing) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Content = content, .ObjectTypeId = CType(CType(objectTypeId, ObjectTypeId), String), .ObjectId = fileName, .PreserveContent = True}
                    Return nmOwner.GenContentStreamRequest(enumContentStreamAction.createDocument, request)
                End Using
            End Function

#End Region

#Region "Delete"

            ''' <summary>
            ''' Returns Nothing when the deletion went through or no response arrived, otherwise the
            ''' response's Failure.
            ''' </summary>
            Public Overrides Function Delete(ByVal detail As ResourceInfo, Optional ByVal allVersions As Boolean = True) As System.Exception
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    Return Delete(request, allVersions)
                End Using
            End Function

            Public Overrides Function Delete(ByVal objectTypeId As ObjectTypeId, ByVal objectId As String, Optional ByVal allVersions As Boolean = True) As System.Exception
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ObjectId = objectId, .ObjectTypeId = CType(objectTypeId, String)}
                    Return Delete(request, allVersions)
                End Using
            End Function

            ''' <summary>
            ''' Shared body of both Delete overloads; allVersions is sent as an extended property.
            ''' </summary>
            Private Overloads Function Delete(ByVal request As ContentStream, Optional ByVal allVersions As Boolean = True) As System.Exception
                request.ExtendedProperty("allVersions") = allVersions
                Dim response = nmOwner.GenContentStreamRequest(enumContentStreamAction.deleteDocument, request)
                ' A missing response is reported as Nothing, the same as success.
                If response Is Nothing Then Return Nothing

                ' The Failure is read before the response is disposed.
                Dim ret = If(response Is Nothing, Nothing, response.Failure)
                response.Dispose()
                Return ret
            End Function

#End Region

#Region "GetAllVersions"

            ''' <summary>
            ''' The caller gets the response and is responsible for disposing it.
            ''' </summary>
            Public Overrides Function GetAllVersions(ByVal detail As ResourceInfo) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    Return nmOwner.GenContentStreamRequest(enumContentStreamAction.getAllVersions, request)
                End Using
            End Function

            Public Overrides Function GetAllVersions(ByVal objectTypeId As ObjectTypeId, ByVal objectId As String) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ObjectId = objectId, .ObjectTypeId = CType(objectTypeId, String)}
                    Return nmOwner.GenContentStreamRequest(enumContentStreamAction.getAllVersions, request)
                End Using
            End Function

#End Region

#Region "GetContentStream"

            ''' <summary>
            ''' Downloads through the chunking loop in the private overload, writing into a stream
            ''' from streamFactory.
            ''' </summary>
            Public Overrides Function GetContentStream(Of TStream As {Stream})(ByVal detail As ResourceInfo, ByVal streamFactory As System.Func(Of TStream)) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    Return GetContentStream(Of TStream)(request, streamFactory)
                End Using
            End Function

            Public Overrides Function GetContentStream(Of TStream As {Stream})(ByVal objectTypeId As ObjectTypeId, ByVal objectId As String, ByVal streamFactory As System.Func(Of TStream)) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ObjectId = objectId, .ObjectTypeId = CType(objectTypeId, String)}
                    Return GetContentStream(Of TStream)(request, streamFactory)
                End Using
            End Function

            ''' <summary>
            ''' Downloads content chunk by chunk; each request asks for the next offset and repeats
            ''' the server's transfer ticket, and the chunks are joined into one stream, which the
            ''' final response returns.
            ''' </summary>
            Private Overloads Function GetContentStream(Of TStream As {Stream})(ByVal request As ContentStream, ByVal streamFactory As System.Func(Of TStream)) As ContentStream
                ' A MemoryStream result can be created here, so only other stream types need a
                ' factory.
                Dim returnType As Boolean = GetType(TStream) Is GetType(MemoryStream)
                ' The error is returned as the result, not thrown.
                If Not returnType AndAlso streamFactory Is Nothing Then Return New ArgumentNullException("streamFactory", GetType(ServerConnection).FullName & ".GetContentStream(Of " & GetType(TStream).FullName & "): streamFactory MUST NOT be null.")

                Dim offset As Long = 0
                Dim ret As ContentStream = Nothing
                ' The destination is created once, before the first request, and receives every
                ' chunk.
                Dim dest As Stream = If(streamFactory Is Nothing, Nothing, streamFactory())

                ' StreamLength on a download request carries the largest chunk size the client
                ' accepts.
                request.StreamLength = nmOwner.GetMaxChunkSize()
                ' A fresh 32-character ticket starts the transfer; later requests repeat the
                ' ticket the server returns.
                request.TransferTicket = System.Guid.NewGuid().ToString("N")

                ' One loop pass per chunk; the loop ends when the server stops answering, sends an
                ' unchunked reply or marks the last chunk.
                Do
                    Try
                        ' The offset is the count of bytes already received, so each request asks
                        ' for the following chunk.
                        request.ChunkOffset = offset
                        ret = nmOwner.GenContentStreamRequest(enumContentStreamAction.getContentStream, request)

                        ' With no response the loop ends and Nothing is returned, even after
                        ' earlier chunks; dest is not disposed on this path.
                        If ret Is Nothing Then Exit Do
                        ' A reply with none of the first, middle or last bits was not chunked, so
                        ' its content is complete.
                        If (ret.ChunkPosition And (enumChunkPosition.first Or enumChunkPosition.last Or enumChunkPosition.middle)) = 0 Then
                            ' the content was received in a single, unchunked response
                            If returnType Then
                                ' For a MemoryStream result, the content is turned into a memory
                                ' stream on the response itself.
                                ret.Content = ret.ContentToMemoryStream()
                            Else
                                ' copy the content into the dest stream and hand
                                ' the dest stream over to the ret object
                                Dim src As Stream = ret.Content
                                If src IsNot Nothing Then
                                    ' The content is copied into the caller's stream, and that
                                    ' stream becomes the response's content.
                                    src.CopyTo(dest)
                                    ret.Content = dest
                                End If
                            End If
                            Exit Do
                        End If

                        ' Without a factory (MemoryStream case), the first chunk's memory stream
                        ' becomes the destination for all later chunks.
                        If dest Is Nothing Then
                            dest = ret.ContentToMemoryStream()
                            ' The response lets go of the destination so that disposing it keeps dest open.
                            If ret.Content Is dest Then ret.Content(False) = Nothing
                            ' The next chunks are appended, so the destination is left at its end.
                            If dest IsNot Nothing Then offset = dest.Length : dest.Position = offset
                        Else
                            ' add the content to the dest stream and reset the content property 
                            ' of the ret object to avoid misuse (to have an empty object with data
                            ' ethc.)
                            Dim src As Stream = ret.Content
                            If src IsNot Nothing Then
                                src.CopyTo(dest)
                                ' The offset grows by the bytes just received; for example, chunks
                                ' of 100, 100 and 50 bytes ask for offsets 0, 100 and 200 and end
                                ' with a 250-byte result.
                                offset += src.Length
                                ret.Content = Nothing
                            End If
                        End If

                        ' On the last chunk, the response is turned into a whole-stream result
                        ' carrying the joined content.
                        If (ret.ChunkPosition And enumChunkPosition.last) = enumChunkPosition.last Then
                            ' this is the last chunk to be received
                            ret.Content = dest
                            ret.ChunkOffset = 0
                            ret.ChunkPosition = enumChunkPosition.whole
                            Exit Do
                        End If
                        ' The server's ticket is repeated in the next request so it can link the
                        ' chunks.
                        request.TransferTicket = ret.TransferTicket
                        ' Intermediate responses are disposed once their content has been copied.
                        ret.Dispose()
                        ret = Nothing

                    Catch ex As System.Exception
                        ' On any exception, both the current response and the destination are
                        ' disposed, including a stream the caller's factory created, and errors
                        ' raised while disposing are ignored.
                        Try
                            If ret IsNot Nothing Then ret.Dispose()
                        Catch
                        End Try
                        Try
                            If dest IsNot Nothing Then dest.Dispose()
                        Catch
                        End Try

                        ' The exception is returned as the result rather than thrown.
                        Return ex

                    End Try
                Loop
                ' Either the whole-stream result, the unchunked reply or Nothing.
                Return ret

            End Function

#End Region

#Region "GetObject"

            ''' <summary>
            ''' Fetches the object without its content stream handling; the caller disposes the
            ''' response.
            ''' </summary>
            Public Overrides Function GetObject(ByVal detail As ResourceInfo) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    Return nmOwner.GenContentStreamRequest(enumContentStreamAction.getObject, request)
                End Using
            End Function

            Public Overrides Function GetObject(ByVal objectTypeId As ObjectTypeId, ByVal objectId As String) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ObjectId = objectId, .ObjectTypeId = CType(objectTypeId, String)}
                    Return nmOwner.GenContentStreamRequest(enumContentStreamAction.getObject, request)
                End Using
            End Function

#End Region

#Region "GetRendition(s)"

            ''' <summary>
            ''' A rendition is downloaded with the same chunking loop, with the rendition's streamId
            ''' sent as an extended property.
            ''' </summary>
            Public Overrides Function GetRendition(Of TStream As {Stream})(ByVal detail As ResourceInfo, ByVal streamId As String,
                                                                           ByVal streamFactory As System.Func(Of TStream)) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    request.ExtendedProperty("streamId") = streamId
                    Return GetContentStream(Of TStream)(request, streamFactory)
                End Using
            End Function

            Public Overrides Function GetRendition(Of TStream As {Stream})(ByVal objectTypeId As ObjectTypeId, ByVal objectId As String,
                                                                           ByVal streamId As String, ByVal streamFactory As System.Func(Of TStream)) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ObjectId = objectId, .ObjectTypeId = CType(objectTypeId, String)}
                    request.ExtendedProperty("streamId") = streamId
                    Return GetContentStream(Of TStream)(request, streamFactory)
                End Using
            End Function

            ''' <summary>
            ''' Lists renditions with optional paging; the two public overloads differ only in how
            ''' the resource is identified.
            ''' </summary>
            Public Overrides Function GetRenditions(ByVal detail As ResourceInfo, ByVal renditionFilter As String,
                                                    Optional ByVal maxItems As Long? = Nothing,
                                                    Optional ByVal skipCount As Long? = Nothing) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    Return GetRenditions(request, renditionFilter, maxItems, skipCount)
                End Using
            End Function

            Public Overrides Function GetRenditions(ByVal objectTypeId As ObjectTypeId, ByVal objectId As String, ByVal renditionFilter As String,
                                                    Optional ByVal maxItems As Long? = Nothing,
                                                    Optional ByVal skipCount As Long? = Nothing) As ContentStream
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ObjectId = objectId, .ObjectTypeId = CType(objectTypeId, String)}
                    Return GetRenditions(request, renditionFilter, maxItems, skipCount)
                End Using
            End Function

            ''' <summary>
            ''' The filter is always sent; maxItems and skipCount are sent only when they have a
            ''' value, so the server's defaults apply otherwise.
            ''' </summary>
            Private Overloads Function GetRenditions(ByVal request As ContentStream, ByVal renditionFilter As String,
                                           Optional ByVal maxItems As Long? = Nothing,
                                           Optional ByVal skipCount As Long? = Nothing) As ContentStream
                request.ExtendedProperty("renditionFilter") = renditionFilter
                If maxItems.HasValue Then request.ExtendedProperty("maxItems") = maxItems.Value
                If skipCount.HasValue Then request.ExtendedProperty("skipCount") = skipCount.Value
                Return nmOwner.GenContentStreamRequest(enumContentStreamAction.getRenditions, request)
            End Function

#End Region

#Region "IsPrivateWorkingCopy"

            ''' <summary>
            ''' True only when a response arrived and has no Failure; a missing response gives
            ''' False.
            ''' </summary>
            Public Overrides Function IsPrivateWorkingCopy(ByVal detail As ResourceInfo) As Boolean
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    Dim response = nmOwner.GenContentStreamRequest(enumContentStreamAction.isPrivateWorkingCopy, request)
                    ' The result is taken before the response is disposed.
                    Dim ret As Boolean = If(response Is Nothing, False, response.Failure Is Nothing)
                    If response IsNot Nothing Then response.Dispose()
                    Return ret
                End Using
            End Function

            Public Overrides Function IsPrivateWorkingCopy(ByVal objectTypeId As ObjectTypeId, ByVal objectId As String) As Boolean
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ObjectId = objectId, .ObjectTypeId = CType(objectTypeId, String)}
                    Dim response = nmOwner.GenContentStreamRequest(enumContentStreamAction.isPrivateWorkingCopy, request)
                    Dim ret As Boolean = If(response Is Nothing, False, response.Failure Is Nothing)
                    If response IsNot Nothing Then response.Dispose()
                    Return ret
                End Using
            End Function

            ''' <summary>
            ''' Same result rule as IsPrivateWorkingCopy, but with the refresh action.
            ''' </summary>
            Public Overrides Function RefreshIsPrivateWorkingCopy(ByVal detail As ResourceInfo) As Boolean
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    Dim response = nmOwner.GenContentStreamRequest(enumContentStreamAction.refreshIsPrivateWorkingCopy, request)
                    Dim ret As Boolean = If(response Is Nothing, False, response.Failure Is Nothing)
                    If response IsNot Nothing Then response.Dispose()
                    Return ret
                End Using
            End Function

            Public Overrides Function RefreshIsPrivateWorkingCopy(ByVal objectTypeId As ObjectTypeId, ByVal objectId As String) As Boolean
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ObjectId = objectId, .ObjectTypeId = CType(objectTypeId, String)}
                    Dim response = nmOwner.GenContentStreamRequest(enumContentStreamAction.refreshIsPrivateWorkingCopy, request)
                    Dim ret As Boolean = If(response Is Nothing, False, response.Failure Is Nothing)
                    If response IsNot Nothing Then response.Dispose()
                    Return ret
                End Using
            End Function

#End Region

#Region "Rename"

            ''' <summary>
            ''' The new name travels as the "name" extended property; the result is True only for a
            ''' response without Failure.
            ''' </summary>
            Public Overrides Function RenameResource(ByVal detail As ResourceInfo, ByVal name As String) As Boolean
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.Detail = detail}
                    request.ExtendedProperty("name") = name
                    Dim response = nmOwner.GenContentStreamRequest(enumContentStreamAction.renameResource, request)
                    Dim ret As Boolean = If(response Is Nothing, False, response.Failure Is Nothing)
                    If response IsNot Nothing Then response.Dispose()
                    Return ret
                End Using
            End Function

            Public Overrides Function RenameResource(ByVal objectTypeId As ObjectTypeId, ByVal objectId As String, ByVal name As String) As Boolean
                Using request As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ObjectId = objectId, .ObjectTypeId = CType(objectTypeId, String)}
                    request.ExtendedProperty("name") = name
                    Dim response = nmOwner.GenContentStreamRequest(enumContentStreamAction.renameResource, request)
                    Dim ret As Boolean = If(response Is Nothing, False, response.Failure Is Nothing)
                    If response IsNot Nothing Then response.Dispose()
                    Return ret
                End Using
            End Function

#End Region

#Region "SetContentStream"

            ''' <summary>
            ''' The lambda builds each chunk's request with the resource detail; the private
            ''' overload decides offsets, positions and tickets.
            ''' </summary>
            Public Overrides Function SetContentStream(ByVal detail As ResourceInfo, ByVal content As Stream) As ContentStream
                Return SetContentStream(Function(chunkOffset As Long, chunkPosition As enumChunkPosition, chunk As MemoryStream, streamLength As Long, transferTicket As String) _
                                        New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ChunkOffset = chunkOffset, .ChunkPosition = chunkPosition, .Content = chunk, .Detail = detail, .StreamLength = streamLength, .TransferTicket = transferTicket}, content)
            End Function

            ''' <summary>
            ''' Uploads to a predefined folder; the file name is used both as Name and as ObjectId
            ''' of each chunk request.
            ''' </summary>
            Public Overrides Function SetContentStream(ByVal objectTypeId As ObjectTypeId.PredefinedFolder, ByVal fileName As String,
                                                       ByVal content As System.IO.Stream) As ContentStream
                Return SetContentStream(Function(chunkOffset As Long, chunkPosition As enumChunkPosition, chunk As MemoryStream, streamLength As Long, transferTicket As String) _
                                        New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ChunkOffset = chunkOffset, .ChunkPosition = chunkPosition, .Content = chunk, .Name = fileName, .ObjectId = fileName, .ObjectTypeId = CType(CType(objectTypeId, ObjectTypeId), String), .StreamLength = streamLength, .TransferTicket = transferTicket}, content)
            End Function

            ''' <summary>
            ''' Uploads the content in chunks of at most GetMaxChunkSize bytes; each chunk request
            ''' carries its offset, position, the total length and the current transfer ticket, and
            ''' the reply's ticket is used for the next chunk.
            ''' </summary>
            Private Overloads Function SetContentStream(ByVal fnCreateRequest As Delegates.SetContentStream.CreateRequest, ByVal content As Stream) As ContentStream
                Dim offset As Long = 0
                ' The chunk size is read once, so every chunk except the last has the same size.
                Dim chunkSize As Long = nmOwner.GetMaxChunkSize()
                ' A Nothing content counts as length 0 and is sent as a single empty whole chunk
                ' without being read.
                Dim streamLength As Long = If(content Is Nothing, 0, content.Length)
                ' The first chunk opens the transfer with a fresh ticket; later chunks use the
                ' ticket from the previous reply.
                Dim transferTicket As String = System.Guid.NewGuid().ToString("N")

                Do
                    Try
                        ' For example, with 250 bytes and a chunk size of 100, the chunks start at
                        ' 0, 100 and 200, and only the third is last, with 50 bytes.
                        Dim isLast As Boolean = offset + chunkSize >= streamLength
                        ' Bytes to read for this chunk: the full chunk size, or what remains of
                        ' the stream for the last one.
                        Dim remainingBytes As Long = If(isLast, streamLength - offset, chunkSize)
                        ' The first chunk is "first", later ones "middle", the final one "last";
                        ' content that fits in one chunk is sent as "whole".
                        Dim chunkPosition As enumChunkPosition = If(offset > 0, If(isLast, enumChunkPosition.last, enumChunkPosition.middle), If(isLast, enumChunkPosition.whole, enumChunkPosition.first))

                        Using buffer As New MemoryStream()
                            ' The request wraps the buffer, which is filled after this line and
                            ' disposed when this pass ends.
                            Dim request As ContentStream = fnCreateRequest(offset, chunkPosition, buffer, streamLength, transferTicket)
                            ' Scratch array reused for each Read within this chunk.
                            Dim bytesBuffer(ciBufferLength - 1) As Byte
                            ' The offset advances by the planned chunk length before reading, so
                            ' the next chunk's offset does not depend on how many bytes Read
                            ' returns.
                            offset += remainingBytes
                            Do While remainingBytes > 0
                                ' Each Read is limited to &H14000 bytes or the bytes still needed,
                                ' whichever is smaller.
                                Dim read As Integer = content.Read(bytesBuffer, 0, CType(Math.Min(&H14000, remainingBytes), Integer))
                                ' A Read of 0 means the stream ended early, and the chunk is sent
                                ' with what has been read.
                                If read = 0 Then Exit Do
                                buffer.Write(bytesBuffer, 0, read)
                                remainingBytes -= read
                            Loop

                            ' The chunk is sent; the response's Failure decides whether the upload
                            ' continues.
                            Dim ret As ContentStream = nmOwner.GenContentStreamRequest(enumContentStreamAction.setContentStream, request)
                            ' A failed chunk stops the upload, and the failing response goes back
                            ' to the caller undisposed.
                            If ret.Failure IsNot Nothing Then Return ret
                            ' The ticket from the reply links the next chunk to this transfer.
                            transferTicket = ret.TransferTicket

                            ' After the last chunk, a result without content is built from the
                            ' final reply's metadata and the total length, and the reply is
                            ' disposed.
                            If isLast Then
                                ' The result reports the total stream length, offset 0 and an
                                ' unknown chunk position, together with the server's creation,
                                ' modification and MIME data.
                                Dim result As New ContentStream(nmOwner._session.SessionId, nmOwner._cultureInfo) With {.ChunkOffset = 0, .ChunkPosition = enumChunkPosition.unknown, .Content = Nothing, .CreatedBy = ret.CreatedBy, .CreationDate = ret.CreationDate, .Detail = ret.Detail, .LastModificationDate = ret.LastModificationDate, .LastModifiedBy = ret.LastModifiedBy, .MimeType = ret.MimeType, .StreamLength = streamLength, .TransferTicket = transferTicket}
                                ret.Dispose()
                                Return result
                            End If
                            ret.Dispose()

                        End Using

                    Catch ex As System.Exception
                        ' Any exception while reading or sending ends the upload and is returned
                        ' as the result.
                        Return ex

                    End Try
                Loop

            End Function

            ''' <summary>
            ''' Holds the delegate type used by the private SetContentStream overload.
            ''' </summary>
            Private Class Delegates

                Public Class SetContentStream

                    ''' <summary>
                    ''' Receives the chunk's offset, position, buffer, total length and ticket and
                    ''' returns the request to send for that chunk.
                    ''' </summary>
                    Friend Delegate Function CreateRequest(ByVal chunkOffset As Long, ByVal chunkPosition As PatConstants.enumChunkPosition, ByVal chunk As MemoryStream, ByVal streamLength As Long, ByVal transferTicket As String) As ContentStream
                End Class
            End Class

#End Region

        End Class

        ''' <summary>
        ''' Returns the pointer to the AsyncResult object created inside this object
        ''' </summary>
        Public Class AsyncGenQueryResult
            Implements IAsyncResult

#Region "Fields"

            ''' <summary>
            ''' State object handed in by the caller and returned unchanged through AsyncState.
            ''' </summary>
            Private _asyncState As Object
            Private _completedSynchronously As Boolean

#End Region

            ''' <summary>
            ''' Both values are fixed at construction; completion is tracked separately through
            ''' Result.
            ''' </summary>
            Sub New(ByVal asyncState As Object, ByVal completedSynchronously As Boolean)
                _asyncState = asyncState
                _completedSynchronously = completedSynchronously
            End Sub

            Public ReadOnly Property AsyncState() As Object Implements IAsyncResult.AsyncState
                Get
                    Return _asyncState
                End Get
            End Property

            ''' <summary>
            ''' No wait handle is provided, so callers have to check IsCompleted instead of waiting
            ''' on a handle.
            ''' </summary>
            Public ReadOnly Property AsyncWaitHandle() As WaitHandle Implements IAsyncResult.AsyncWaitHandle
                Get
                    Return Nothing
                End Get
            End Property

            Public ReadOnly Property CompletedSynchronously() As Boolean Implements IAsyncResult.CompletedSynchronously
                Get
                    Return _completedSynchronously
                End Get
            End Property

            ''' <summary>
            ''' The operation counts as complete once Result is assigned and is not null by its own
            ''' IsNull test.
            ''' </summary>
            Public ReadOnly Property IsCompleted() As Boolean Implements IAsyncResult.IsCompleted
                Get
                    Return Result IsNot Nothing AndAlso Not Result.IsNull
                End Get
            End Property

            ''' <summary>
            ''' Public field written by whoever finishes the operation; until then IsCompleted stays
            ''' False.
            ''' </summary>
            Public Result As AsyncOperationResult = Nothing

        End Class

#End Region

    End Class
End Namespace
