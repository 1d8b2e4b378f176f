' Builds a storage facade: a factory reads the protocol of a StorageInfo.StorageItem, creates the
' matching backend provider and wraps it, and every instance member then forwards to that backend
' while holding a lock on it. The client overload resolves the storage item from the given LAN and
' workstation and fetches the session id lazily from the server connection. The server overload
' uses "SVR" and the machine name and takes a fixed session id. Both end in
' CreateResourceProviderCore, which returns errors as failed responses rather than throwing.
' Shared initialization registers an AssemblyResolve handler that serves three third-party
' assemblies from embedded resources and loads each at most once. Check-in and cancel-checkout go
' to a pending end-checkout action object instead of the backend whenever one is set.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports Lib02.Common
Imports Lib02.Common.Generic
Imports Lib02.Text
Imports BS.Cmis
Imports BS.Cmis.Common
Imports BS.Ext
Imports WordPressPCL
Imports Lib04
Imports CmisObjectModel.Common
Imports Int02
Imports PatConstants

Namespace Communication.IO

Partial Public Class ResourceProvider
  Implements IResourceProvider
  ' minio
  Private Const _minIOAssemblyQualifiedName As String = "Minio, Version=4.0.5.0, Culture=neutral, PublicKeyToken=a7f2f2a2cd6a6a20"
  ' reactive extensions
  Private Const _reactiveAssemblyQualifiedName As String = "System.Reactive, Version=5.0.0.0, Culture=neutral, PublicKeyToken=94bc3704cddfc263"
  ''' <summary>
  ''' OnAssemblyResolve compares these three names verbatim with ResolveEventArgs.Name, so a request
  ''' that differs in version, culture or public key token does not match and gets Nothing.
  ''' </summary>
  Private Const _reactiveLinqAssemblyQualifiedName As String = "System.Reactive.Linq, Version=3.0.6000.0, Culture=neutral, PublicKeyToken=94bc3704cddfc263"

  ''' <summary>
  ''' Backend chosen by CreateResourceProviderCore; every instance operation forwards to it and also
  ''' locks on it, so calls through the same wrapper are serialized.
  ''' </summary>
  Private _innerResourceProvider As ResourceProviderImpl

  Private Sub New()
  End Sub

  ''' <summary>
  ''' The factories call only this constructor, passing a backend they have already built.
  ''' </summary>
  Private Sub New(innerResourceProvider As ResourceProviderImpl)
    MyBase.New()
    _innerResourceProvider = innerResourceProvider
  End Sub

#Region "..CMIS.."
  ''' <summary>
  ''' One shared exception instance, returned by GetServerConnection when the delegate is missing,
  ''' when it returns Nothing, or when its Success value is Nothing.
  ''' </summary>
  Private Shared ReadOnly _serverConnectionException As Exception = New ArgumentNullException("fnGetServerConnection", $"{GetType(ResourceProvider).FullName}.CreateResourceProvider(): No valid serverConnection available.")
  ''' <summary>
  ''' When info is Nothing, the public overloads wrap this value in a response without a failure,
  ''' and CreateResourceProviderCore then rejects the call through its null checks.
  ''' </summary>
  Private Shared ReadOnly _unsetStorageItem As StorageInfo.StorageItem = Nothing
  ''' <summary>
  ''' In the aws branch this value decides whether the AWS backend is wrapped in a WinForms
  ''' provider, a WPF provider, or left unwrapped.
  ''' </summary>
  Public Shared ExecutableType As ThinClient.enumExecutableType = ExecutableTypeSelector.ExecutableType

  Public Shared Function CreateResourceProvider(
    userId As String,
    lan As String,
    workstation As String,
    info As ResourceInfo,
    fnGetServerConnection As Func(Of Response(Of ServerConnection)),
    Optional dbObjectReader As Func(Of Byte()) = Nothing,
    Optional dbObjectWriter As Action(Of Byte()) = Nothing
  ) As Response(Of ResourceProvider)
    '/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/
    ' THIS FUNCTION shall be used from WinForms client only!
    '/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/

    Dim response As Response(Of StorageInfo.StorageItem) = If(info IsNot Nothing, info.GetStorageItem(userId, lan, workstation), New Response(Of StorageInfo.StorageItem)(_unsetStorageItem))

    ' The response of this call is discarded, so a connection failure here does not stop creation;
    ' the session id delegate below calls GetServerConnection again when it is invoked.
    If response.Failure Is Nothing Then
      GetServerConnection(fnGetServerConnection)

      ' The session id is deferred through a lambda, so only the aws, wordPress and cmis branches,
      ' which invoke fnGetSessionId, ever fetch it; file, http, https, ftp, dbObj and svrFile
      ' never do.
      Return (ResourceProvider.CreateResourceProviderCore(userId, response.Success, info, fnGetServerConnection, Function() GetSessionId(fnGetServerConnection), dbObjectReader, dbObjectWriter))

    Else
      Return (response.Failure)
    End If

  End Function

  ''' <summary>
  ''' Passes Nothing for the server connection and the db delegates, so a dbObj backend gets Nothing
  ''' for its reader and writer, and svrFile gets the shared connection exception from
  ''' GetServerConnection.
  ''' </summary>
  Public Shared Function CreateResourceProvider(sessionId As String, userId As String, info As ResourceInfo) As Response(Of ResourceProvider)
    '/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/
    ' THIS FUNCTION shall be used from server processes only!
    '/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/

    Dim response As Response(Of StorageInfo.StorageItem) = If(info IsNot Nothing, info.GetStorageItem(userId, "SVR", My.Computer.Name), New Response(Of StorageInfo.StorageItem)(_unsetStorageItem))

    If response.Failure Is Nothing Then
      Return _
        ResourceProvider.CreateResourceProvider(
          sessionId,
          userId,
          response.Success,
          info,
          Nothing,
          Nothing,
          Nothing
        )

    Else
      Return (response.Failure)
    End If

  End Function

  Public Shared Function CreateResourceProvider(
    sessionId As String,
    userId As String,
    storageItem As StorageInfo.StorageItem,
    info As ResourceInfo,
    Optional fnGetServerConnection As Func(Of Response(Of ServerConnection)) = Nothing,
    Optional dbObjectReader As Func(Of Byte()) = Nothing,
    Optional dbObjectWriter As Action(Of Byte()) = Nothing
  ) As Response(Of ResourceProvider)

    ' The given session id becomes the constant result of the delegate, so every invocation yields
    ' the same value, including Nothing.
    Return ResourceProvider.CreateResourceProviderCore(userId, storageItem, info, fnGetServerConnection, Function() sessionId, dbObjectReader, dbObjectWriter)

  End Function

  ''' <summary>
  ''' Validates the arguments, may rewrite svrFile to file in a server application, and then
  ''' dispatches on Protocol; an unmatched protocol yields UnavailableResourceProvider, and
  ''' exceptions raised inside the Try come back as a failed response.
  ''' </summary>
  Private Shared Function CreateResourceProviderCore(
    userId As String,
    storageItem As StorageInfo.StorageItem,
    info As ResourceInfo,
    fnGetServerConnection As Func(Of Response(Of ServerConnection)),
    fnGetSessionId As Func(Of Response(Of String)),
    dbObjectReader As Func(Of Byte()),
    dbObjectWriter As Action(Of Byte())
  ) As Response(Of ResourceProvider)
    '/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/
    ' THIS FUNCTION may combine server processes with the WinForms client !
    '/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/*/
    Dim mandatoryArguments As New Dictionary(Of String, Object) From {
      {NameOf(userId), userId},
      {NameOf(info), info},
      {NameOf(storageItem), storageItem}
    }

    ' Arguments are checked in dictionary enumeration order, and the first Nothing found returns
    ' its ArgumentNullException.
    For Each kvp As KeyValuePair(Of String, Object) In mandatoryArguments
      If kvp.Value Is Nothing Then
        Return _
          New ArgumentNullException(
            kvp.Key,
            $"{GetType(ResourceProvider).FullName}.CreateResourceProvider(): {kvp.Key} MUST NOT be null."
          )
      End If
    Next

    ' Example: ServerName "", DriveOrRepositoryId "" and Path "  " concatenate to whitespace, so
    ' no rewrite happens and the item reaches the svrFile branch; any non-blank part sends it to
    ' FileResourceProvider instead.
    If _applicationType = enumApplicationType.ServerApplication AndAlso
       storageItem.Protocol = "svrFile" AndAlso
       Not String.IsNullOrWhiteSpace(storageItem.ServerName & storageItem.DriveOrRepositoryId & storageItem.Path) Then

      ' From here on, every branch and backend receives the result of Copy, with the protocol
      ' overridden to "file".
      storageItem =
        storageItem.Copy(
          New Dictionary(Of String, Object) From {
            {"protocol", "file"}
          }
      )

    End If

    Try
      Select Case storageItem.Protocol

        Case "aws"

          If fnGetServerConnection IsNot Nothing Then
            ' First try to initialize CMIS session if ServerConnection function is given.
            ' Try to create default client (only possible when CMIS is on the same server like the S3 service.
            GetServerConnection(fnGetServerConnection)

          End If

          ' in case of an amazon web service store the userId of the given user or the properly initialized defaul userId (if given)
          Dim userCredentialsList As UserPasswordInfo() = {
            UserPasswordInfo.Service.Singleton.UserPasswordInfo(storageItem.Firm, If(userId, String.Empty)),
            UserPasswordInfo.Service.Singleton.UserPasswordInfo(storageItem.Firm, If(storageItem.DefaultLoginUserId, String.Empty))
          }

          Dim serverName As String = storageItem.ServerName
          Dim bucketName As String = storageItem.DriveOrRepositoryId

          ' The session id is fetched once, before any credential lookup; if it fails, the branch
          ' returns that failure without trying any credentials.
          Dim sessionIdResponse As Response(Of String) = fnGetSessionId.Invoke()

          Dim lastConnectError As Exception = Nothing

          If sessionIdResponse.Failure Is Nothing Then

            ' Candidates are tried in order: the given user first, then DefaultLoginUserId. The
            ' first candidate that both yields credentials and builds without throwing wins; a
            ' build exception is recorded and the next candidate is tried.
            For index As Integer = 0 To userCredentialsList.Length - 1

              Dim userCredentials As UserPasswordInfo = userCredentialsList(index)
              ' Looks for a bucket-specific entry first and falls back to the entry with an empty
              ' bucket.
              Dim loginCredentials As UserPasswordInfo.LoginCredentials = If(userCredentials(serverName, "aws", bucketName, "*"), userCredentials(serverName, "aws", String.Empty, "*"))

              If loginCredentials IsNot Nothing Then
                ' in case of an amazon web service store the last userId given to the resource provider
                Try
                  Select Case ExecutableType
                    Case ThinClient.enumExecutableType.winFormsApplication
                      Return (New ResourceProvider(New WinFormsResourceProvider(info, storageItem, userId, New AWSResourceProvider(info, storageItem, userId, bucketName, loginCredentials, sessionIdResponse.Success))))
                    Case ThinClient.enumExecutableType.wpfApplication
                      Return (New ResourceProvider(New WpfResourceProvider(info, storageItem, userId, New AWSResourceProvider(info, storageItem, userId, bucketName, loginCredentials, sessionIdResponse.Success))))
                    Case Else
                      Return (New ResourceProvider(New AWSResourceProvider(info, storageItem, userId, bucketName, loginCredentials, sessionIdResponse.Success)))
                  End Select
                Catch ex As Exception
                  lastConnectError = ex
                End Try

              End If
            Next

            ' Tells apart two cases: no candidate had credentials at all, or every found
            ' credential failed to build. Only the last exception is kept as the inner exception.
            If lastConnectError Is Nothing Then
              Return (New ArgumentException($"Unable to find credentials for user: '{userId}' (server: '{serverName}', bucket: '{bucketName}')", "userId"))
            Else
              Return (New ArgumentException($"Unable to connect to server: '{serverName}', bucket: '{bucketName}', userId: '{userId}'", "storageItem", lastConnectError))
            End If

          Else
            Return (sessionIdResponse.Failure)
          End If

        ' The reader and writer delegates pass through unchanged and are Nothing when creation
        ' came from the server overload.
        Case "dbObj"

          Return (New ResourceProvider(New DataBaseObjectResourceProvider(info, storageItem, userId, dbObjectReader, dbObjectWriter)))

        Case "file"

          Return (New ResourceProvider(New FileResourceProvider(info, storageItem, userId)))

        Case "httpFile"

          Return (New ResourceProvider(New HttpResourceProvider(info, storageItem, userId)))

        Case "httpsFile"

          Return (New ResourceProvider(New HttpsResourceProvider(info, storageItem, userId)))

        Case "ftpFile"

          Return (New ResourceProvider(New FtpResourceProvider(info, storageItem, userId)))

        Case "svrFile"

          ' Unlike the CMIS and AWS branches, this one needs a working connection; a Nothing
          ' fnGetServerConnection gives the shared connection exception here.
          Dim response As Response(Of ServerConnection) = GetServerConnection(fnGetServerConnection)

          If response.Failure Is Nothing Then
            Return (New ResourceProvider(New ServerFileResourceProvider(info, storageItem, userId, response.Success)))
          Else
            ' A server application reaches this branch only with a blank location, because any
            ' other svrFile item was rewritten to file above. The user path is looked up only to
            ' enrich the error text and is left out when it is Nothing.
            If _applicationType = enumApplicationType.ServerApplication Then
              Dim userPath As UserPathInfo = UserPathInfo.Service._singleton.UserPathInfo(
                storageItem.Firm, userId,
                "SVR", info.LAN, My.Computer.Name)
              Return (New ContentStream.ContentStreamException("Invalid protocol type 'svrFile' in server application. Solution: change configuration in PS.USERPATH." &
                                                 If(userPath Is Nothing, Nothing, vbNewLine &
                                                 $"Current used criteria: userId: '{userPath.UserId}', lanClient: '{userPath.LanClient}', lanDocument: '{userPath.LanDocument}', workstation: '{userPath.Workstation}'")))
            Else
              Return (response.Failure)
            End If
          End If

        Case "wordPress"

          Dim serverName As String = storageItem.ServerName

          ' Only the given user is tried here: there is no DefaultLoginUserId fallback and no
          ' repository-specific lookup.
          Dim userCredentials As UserPasswordInfo = UserPasswordInfo.Service.Singleton.UserPasswordInfo(storageItem.Firm, If(userId, String.Empty))
          Dim loginCredentials As UserPasswordInfo.LoginCredentials = userCredentials(serverName, "wordPress", String.Empty, "*")

          ' The session id is requested before the credentials are checked, so a session failure
          ' takes precedence over missing credentials.
          Dim sessionIdResponse As Response(Of String) = fnGetSessionId.Invoke()

          If sessionIdResponse.Failure Is Nothing Then

            If loginCredentials Is Nothing Then
              Return (New ArgumentException($"Unable to find credentials for user: '{userId}' (server: '{serverName}')", "userId"))
            Else
              Try
                ' Any exception from WordPressClient.GetInstance or the provider constructor comes
                ' back wrapped with the server name and user id.
                Return (New ResourceProvider(New WordPressResourceProvider(info, storageItem, WordPressClient.GetInstance(serverName, storageItem.Path, loginCredentials, sessionIdResponse.Success))))
              Catch ex As Exception
                Return (New ArgumentException($"Unable to connect to server: '{serverName}', userId: '{userId}'", "storageItem", ex))
              End Try
            End If
          Else
            Return (sessionIdResponse.Failure)
          End If


        ' Six protocol names share this branch; the inner Select derives the client type and the
        ' joined flag from them.
        Case "cmis", "cmisJoined",
             "cmisAtom", "cmisJoinedAtom",
             "cmisJson", "cmisJoinedJson"

          Dim cmisClientType As enumClientType?
          Dim joined As Boolean

          Select Case storageItem.Protocol
            Case "cmis", "cmisJoined"
              cmisClientType = enumClientType.[Default]
              ' Example: "cmisJoined" differs from "cmis", so joined is True; "cmis" compares
              ' equal, so joined is False. The Atom and Json pairs below work the same way.
              joined = String.Compare(storageItem.Protocol, "cmis") <> 0
            Case "cmisAtom", "cmisJoinedAtom"
              cmisClientType = enumClientType.Atom
              joined = String.Compare(storageItem.Protocol, "cmisAtom") <> 0
            Case "cmisJson", "cmisJoinedJson"
              cmisClientType = enumClientType.Json
              joined = String.Compare(storageItem.Protocol, "cmisJson") <> 0
          End Select

          ' The inner Select assigns a client type for each of the six names the outer Case
          ' accepts.
          If cmisClientType IsNot Nothing Then

            If fnGetServerConnection IsNot Nothing Then
              ' First try to initialize CMIS session if ServerConnection function is given.
              GetServerConnection(fnGetServerConnection)

            End If

            ' store the userId of the given user or the properly initialized defaul userId (if given)
            Dim userCredentialsList As UserPasswordInfo() = {
              UserPasswordInfo.Service.Singleton.UserPasswordInfo(storageItem.Firm, If(userId, String.Empty)),
              UserPasswordInfo.Service.Singleton.UserPasswordInfo(storageItem.Firm, If(storageItem.DefaultLoginUserId, String.Empty))
            }

            ' Every protocol in this constants list is tried as the credential key for each user,
            ' always with the exact repositoryId and never an empty-repository fallback as in aws.
            Dim protocols As String() = PatConstants.ContextSpecific.PRTC.CMIS.Protocols
            Dim serverName As String = storageItem.ServerName
            Dim repositoryId As String = storageItem.DriveOrRepositoryId

            Dim sessionIdResponse As Response(Of String) = fnGetSessionId.Invoke()

            Dim lastConnectError As Exception = Nothing

            If sessionIdResponse.Failure Is Nothing Then

              ' The user loop is outer and the protocol loop inner, so with n protocols at most
              ' 2·n lookups occur, and the first backend built without an exception is returned.
              For index As Integer = 0 To userCredentialsList.Length - 1

                Dim userCredentials As UserPasswordInfo = userCredentialsList(index)
                Dim loginCredentials As UserPasswordInfo.LoginCredentials

                For jindex As Integer = 0 To protocols.Length - 1

                  loginCredentials = userCredentials(serverName, protocols(jindex), repositoryId, "*")

                  If loginCredentials IsNot Nothing Then
                    ' in case of a cmis repository, store the given userId
                    Try
                      If joined Then
                        ' A malformed serverName makes New Uri throw inside this Try, so it is
                        ' recorded as lastConnectError like any other build failure.
                        Return (New ResourceProvider(New JoinedCmisResourceProvider(info, storageItem, userId, CmisRepository.GetInstance(New Uri(serverName), CType(storageItem.VendorType, enumVendor), repositoryId, CmisRepository.CreateAuthentication(loginCredentials), sessionIdResponse.Success, cmisClientType.Value, Nothing, Nothing, True))))
                      Else
                        Return (New ResourceProvider(New CmisResourceProvider(info, storageItem, userId, CmisRepository.GetInstance(New Uri(serverName), CType(storageItem.VendorType, enumVendor), repositoryId, CmisRepository.CreateAuthentication(loginCredentials), sessionIdResponse.Success, cmisClientType.Value, Nothing, Nothing, True))))
                      End If
                    Catch ex As Exception
                      lastConnectError = ex
                    End Try
                  End If
                Next
              Next

              If lastConnectError Is Nothing Then
                Return (New ArgumentException($"Unable to find credentials for user: '{userId}' (server: '{serverName}', repositoryId: '{repositoryId}')", "userId"))
              Else
                Return (New ArgumentException($"Unable to connect to server: '{serverName}', repositoryId: '{repositoryId}', userId: '{userId}'", "storageItem", lastConnectError))
              End If

            Else
              Return (sessionIdResponse.Failure)
            End If
          End If

      End Select
    Catch ex As Exception
      ' Catches exceptions outside the inner Try blocks, such as those from credential service
      ' lookups, and returns them as a failed response.
      Return (ex)
    End Try

    ' Reached only when Protocol matched no Case, for example "sftp" or Nothing; the result is a
    ' usable wrapper, not a failure.
    Return (New ResourceProvider(New UnavailableResourceProvider(info, storageItem, userId)))
  End Function

  ''' <summary>
  ''' Makes three cases look the same to callers: a missing delegate, a Nothing response and a
  ''' Nothing Success all give the shared exception. A failure from the delegate passes through, and
  ''' an exception the delegate throws propagates.
  ''' </summary>
  Private Shared Function GetServerConnection(fnGetServerConnection As Func(Of Response(Of ServerConnection))) As Response(Of ServerConnection)
    Dim srvcConRes As Response(Of ServerConnection) = If(fnGetServerConnection Is Nothing, Nothing, fnGetServerConnection.Invoke)
    Dim ex As Exception = If(srvcConRes Is Nothing, _serverConnectionException, srvcConRes.Failure)

    If ex Is Nothing Then
      Dim value As ServerConnection = srvcConRes.Success

      If value Is Nothing Then
        Return New Response(Of ServerConnection)(_serverConnectionException)
      Else
        Return New Response(Of ServerConnection)(value)
      End If
    Else
      Return New Response(Of ServerConnection)(ex)
    End If
  End Function

  ''' <summary>
  ''' On success, the id is read from the connection's Session.
  ''' </summary>
  Private Shared Function GetSessionId(fnGetServerConnection As Func(Of Response(Of ServerConnection))) As Response(Of String)
    Dim srvcConRes As Response(Of ServerConnection) = GetServerConnection(fnGetServerConnection)

    If srvcConRes.Failure Is Nothing Then
      Return (New Response(Of String)(srvcConRes.Success.Session.SessionId))

    Else
      Return (New Response(Of String)(srvcConRes.Failure))
    End If
  End Function

  ''' <summary>
  ''' Returning Nothing for names it does not recognize lets other resolve handlers, or the
  ''' runtime's normal load failure, take over.
  ''' </summary>
  Private Shared Function OnAssemblyResolve(sender As Object, e As ResolveEventArgs) As Assembly
    Select Case e.Name
      Case _minIOAssemblyQualifiedName
        ' let's give minio assembly...
        Return (GetThirdPartyAssembly(0, "Lib02.Minio.dll"))
      Case _reactiveAssemblyQualifiedName
        ' returns the System.Reactive assembly from the embedded resources
        Return (GetThirdPartyAssembly(1, "Lib02.System.Reactive.dll"))
      Case _reactiveLinqAssemblyQualifiedName
        ' returns the System.Reactive.Linq assembly from the embedded resources
        Return (GetThirdPartyAssembly(2, "Lib02.System.Reactive.Linq.dll"))
      Case Else

        Return (Nothing)
    End Select
  End Function

  ''' <summary>
  ''' This initializer runs during the type's shared initialization, so the handler is registered
  ''' once per AppDomain before any shared member of ResourceProvider is first used; the field keeps
  ''' a reference to the delegate.
  ''' </summary>
  Private Shared ReadOnly _onAssemblyResolveHandler As ResolveEventHandler = RegisterAssemblyResolve()
  ''' <summary>
  ''' Bound 2 gives three slots, 0 to 2, in the same order as the Case branches in
  ''' OnAssemblyResolve.
  ''' </summary>
  Private Shared ReadOnly _thirdPartyAssemblies(2) As Assembly

  <MethodImpl(MethodImplOptions.AggressiveInlining)>
  Private Shared Function GetThirdPartyAssembly(index As Integer, name As String) As Assembly

    ' The lock on the array lets concurrent resolve requests load each assembly only once; loading
    ' the same bytes again would produce a second, distinct assembly.
    SyncLock _thirdPartyAssemblies
    If _thirdPartyAssemblies(index) Is Nothing Then
      ' The resource names refer to manifest resources embedded in this library's own assembly.
      Using stream As Stream = GetType(ResourceProvider).Assembly.GetManifestResourceStream(name)

        Using ms As New MemoryStream
          stream.CopyTo(ms)

          ' they can only be loaded once !!!
          _thirdPartyAssemblies(index) = System.Reflection.Assembly.Load(ms.ToArray)

        End Using
      End Using
    End If

    Return (_thirdPartyAssemblies(index))
    End SyncLock

  End Function

  Private Shared Function RegisterAssemblyResolve() As ResolveEventHandler
    Dim result As ResolveEventHandler = AddressOf OnAssemblyResolve
    AddHandler AppDomain.CurrentDomain.AssemblyResolve, result
    Return result

  End Function
#End Region

#Region "..ApplicationType.."
  ''' <summary>
  ''' Starts as the enum member with value 0; CreateResourceProviderCore compares it against
  ''' ServerApplication for the svrFile rewrite and for the svrFile error message.
  ''' </summary>
  Private Shared _applicationType As enumApplicationType = 0

  Public Shared Property ApplicationType() As enumApplicationType
    Get
      Return _applicationType
    End Get
    Set
      ' The setter hands off to the property overload that takes a Boolean argument, passing
      ' False.
      ResourceProvider.ApplicationType(False) = Value
    End Set
  End Property
#End Region

#Region "ck_Determine if the document is checked out..ck"
  Private Shared _defaultLANs As New Dictionary(Of String, String)
  Private Shared _isPrivateWorkingCopyStates As New Dictionary(Of String, enumPrivateWorkingCopy)

  Private Shared _sharedSyncObject As New Object  ' accross all resource provider instances
  ''' <summary>
  ''' Per instance: while set, CancelCheckOut and CheckIn go to this object instead of the backend.
  ''' </summary>
  Private _pendingEndCheckOutActions As PendingEndCheckOutActions = Nothing

  ''' <summary>
  ''' Reads _pendingEndCheckOutActions under the same lock used for backend calls, so the choice and
  ''' the call happen together.
  ''' </summary>
  Public Overridable Function CancelCheckOut() As ContentStream Implements IResourceProvider.CancelCheckOut
    SyncLock _innerResourceProvider
      If _pendingEndCheckOutActions Is Nothing Then
        Return _innerResourceProvider.CancelCheckOut()
      Else
        Return _pendingEndCheckOutActions.CancelCheckOut()
      End If
    End SyncLock
  End Function

  Public Function CheckIn(Optional checkinComment As String = Nothing) As ContentStream Implements IResourceProvider.CheckIn
    ' This overload always checks in as a major version.
    Return CheckIn(True, checkinComment)
  End Function

  Public Overridable Function CheckIn(major As Boolean, Optional checkinComment As String = Nothing) As ContentStream Implements IResourceProvider.CheckIn
    SyncLock _innerResourceProvider
      If _pendingEndCheckOutActions Is Nothing Then
        Return _innerResourceProvider.CheckIn(major, checkinComment)
      Else
        Return _pendingEndCheckOutActions.CheckIn(major, checkinComment)
      End If
    End SyncLock
  End Function

  Public Overridable Function CheckOut() As Boolean Implements IResourceProvider.CheckOut
    ' A Nothing response, a failure, or a False result all produce False, which hides the reason;
    ' use QualifiedCheckOut to see it.
    Dim response As Response(Of Boolean) = QualifiedCheckOut()

    Return response IsNot Nothing AndAlso response.Failure Is Nothing AndAlso response.Success
  End Function

  ''' <summary>
  ''' Forwards without a pending-action check, unlike CheckIn and CancelCheckOut.
  ''' </summary>
  Protected Friend Overridable Function CommitMovement(Optional checkinComment As String = Nothing) As ContentStream
    SyncLock _innerResourceProvider
      Return _innerResourceProvider.CommitMovement(checkinComment)
    End SyncLock
  End Function

  Public ReadOnly Property IsCheckedOut As Boolean Implements IResourceProvider.IsCheckedOut
    Get
      ' Reports the private-working-copy state instead of calling the backend under the lock.
      Return (Me.IsPrivateWorkingCopy)
    End Get
  End Property

  Public Overridable Function QualifiedCheckOut() As Response(Of Boolean) Implements IResourceProvider.QualifiedCheckOut
    SyncLock _innerResourceProvider
      Return _innerResourceProvider.QualifiedCheckOut()
    End SyncLock
  End Function

  Protected Friend Overridable Function RollbackMovement() As ContentStream
    SyncLock _innerResourceProvider
      Return _innerResourceProvider.RollbackMovement()
    End SyncLock
  End Function

#End Region

  Public Overridable Function CanRead() As Boolean Implements IResourceProvider.CanRead
    SyncLock _innerResourceProvider
      Return _innerResourceProvider.CanRead()
    End SyncLock
  End Function

  Public Overridable Function CanWrite() As Boolean Implements IResourceProvider.CanWrite
    SyncLock _innerResourceProvider
      Return _innerResourceProvider.CanWrite()
    End SyncLock
  End Function

  Public Overridable Function CreateDocument(Optional content As Stream = Nothing) As ContentStream Implements IResourceProvider.CreateDocument
    SyncLock _innerResourceProvider
      Return _innerResourceProvider.CreateDocument(content)
    End SyncLock
  End Function

  Public Overridable Function DeleteDocument(Optional allVersions As Boolean = True) As Exception Implements IResourceProvider.DeleteDocument
    SyncLock _innerResourceProvider
      Return _innerResourceProvider.DeleteDocument(allVersions)
    End SyncLock
  End Function

  Public Overridable Function DeleteDocument(ByRef detail As ResourceInfo) As Exception Implements IResourceProvider.DeleteDocument
    SyncLock _innerResourceProvider
      ' A Nothing detail comes back as a returned exception instead of a thrown one, and the
      ' backend is never called.
      Return If(detail Is Nothing, New ArgumentNullException("detail", "DeleteDocument(): detail MUST NOT be null."), _innerResourceProvider.DeleteDocument(detail))
    End SyncLock
  End Function

  Public Overridable Function GetAllVersions() As ContentStream Implements IResourceProvider.GetAllVersions
    SyncLock _innerResourceProvider
      Return _innerResourceProvider.GetAllVersions()
    End SyncLock
  End Function

  Public Function GetContentStream() As ContentStream Implements IResourceProvider.GetContentStream
    SyncLock _innerResourceProvider
      ' Monitor locks are re-entrant, so entering the same lock again in the overload called here
      ' does not deadlock.
      Return Me.GetContentStream(Of MemoryStream)(Function() New MemoryStream())
    End SyncLock
  End Function

  Public Function GetContentStream(Of TStream As {Stream, New})() As ContentStream Implements IResourceProvider.GetContentStream
    SyncLock _innerResourceProvider
      Return Me.GetContentStream(Of TStream)(Function() New TStream())
    End SyncLock
  End Function

  Public Overridable Function GetContentStream(Of TStream As Stream)(streamFactory As Func(Of TStream)) As ContentStream Implements IResourceProvider.GetContentStream
    SyncLock _innerResourceProvider
      ' A Nothing factory reaches the backend only when TStream is MemoryStream; for any other
      ' stream type it is rejected here.
      If streamFactory Is Nothing AndAlso GetType(TStream) IsNot GetType(MemoryStream) Then
        Return New ArgumentNullException("streamFactory", $"{GetType(ResourceProvider).FullName}.GetContentStream(): streamFactory MUST NOT be null.")
      End If

      Try
        ' Backend exceptions come back as a failed ContentStream instead of propagating to the
        ' caller.
        Return _innerResourceProvider.GetContentStream(Of TStream)(streamFactory)
      Catch ex As Exception
        Return ex
      End Try
    End SyncLock
  End Function

  Public Overridable Function GetObject() As ContentStream Implements IResourceProvider.GetObject
    SyncLock _innerResourceProvider
      Return _innerResourceProvider.GetObject()
    End SyncLock
  End Function

  Public Function GetRendition(streamId As String) As ContentStream Implements IResourceProvider.GetRendition
    ' These convenience overloads take no lock themselves; the lock is taken in the factory
    ' overload they call.
    Return Me.GetRendition(Of MemoryStream)(streamId, Function() New MemoryStream())
  End Function

  Public Function GetRendition(Of TStream As {Stream, New})(streamId As String) As ContentStream Implements IResourceProvider.GetRendition
    Return Me.GetRendition(Of TStream)(streamId, Function() New TStream())
  End Function

  Public Overridable Function GetRendition(Of TStream As Stream)(streamId As String, streamFactory As Func(Of TStream)) As ContentStream Implements IResourceProvider.GetRendition
    SyncLock _innerResourceProvider
      ' Unlike GetContentStream, this overload neither checks the factory for Nothing nor catches
      ' backend exceptions.
      Return _innerResourceProvider.GetRendition(Of TStream)(streamId, streamFactory)
    End SyncLock
  End Function

  Public Overridable Function GetRenditions(renditionFilter As String, Optional maxItems As Long? = Nothing, Optional skipCount As Long? = Nothing) As ContentStream Implements IResourceProvider.GetRenditions
    SyncLock _innerResourceProvider
      Return _innerResourceProvider.GetRenditions(renditionFilter, maxItems, skipCount)
    End SyncLock
  End Function

  Public Overridable Function SetContentStream(content As Stream) As ContentStream Implements IResourceProvider.SetContentStream
    SyncLock _innerResourceProvider
      Return _innerResourceProvider.SetContentStream(content)
    End SyncLock
  End Function

End Class
End Namespace
