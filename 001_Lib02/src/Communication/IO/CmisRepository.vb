' Caches CMIS repository connections and shares one connection among the sessions that use it; a
' repository is dropped when its last session ends or when it is disposed. GetInstance builds a
' key from the endpoint, repository id, credentials and timeouts, and returns the cached
' repository for that key or creates one through CmisServiceOverrides. Each session that joins
' registers DisjoinSession in a shared per-session table. When SessionManager raises
' SessionRemoved, those handlers run and remove the repository from the cache once no session is
' left. The locks are taken in one order: _instances, then _sessionIds, then
' _sessionRemovedHandler.
Imports CmisObjectModel.Common
Imports CmisObjectModel.Constants
Imports CmisObjectModel

Namespace Communication.IO
  ''' <summary>
  ''' Kapselt einen Repositioryzugriff für einen Mandanten
  ''' </summary>
  Public Class CmisRepository : Inherits CmisObjectModel.Client.CmisRepository : Implements IDisposable
    ''' <summary>
    ''' Overrides the repository factory of the base service so that GetRepositoryInfo yields
    ''' instances of this subclass; this is why the cast in GetRepositoryInfo succeeds.
    ''' </summary>
    Private Class CmisServiceOverrides : Inherits CmisObjectModel.Client.CmisService
      Public Sub New(client As CmisObjectModel.Contracts.ICmisClient)
        MyBase.New(client)
      End Sub
      Protected Overrides Function CreateCmisRepository(repositoryInfo As CmisObjectModel.Core.cmisRepositoryInfoType) As CmisObjectModel.Client.CmisRepository
        Return New CmisRepository(Me, _client, repositoryInfo)
      End Function
      ''' <summary>
      ''' Rethrows the exception the base call recorded in _lastException only when throwException
      ''' is set; otherwise the caller gets the result, which may be Nothing.
      ''' </summary>
      Public Shadows Function GetRepositoryInfo(repositoryId As String, throwException As Boolean) As CmisRepository
        Dim result As CmisRepository = CType(MyBase.GetRepositoryInfo(repositoryId), CmisRepository)
        If _lastException IsNot Nothing AndAlso throwException Then
          Throw _lastException
        Else
          Return result
        End If
      End Function
    End Class
    ''' <summary>
    ''' Collects the failures of all tried client types; the message joins the non-empty inner
    ''' messages with line breaks, and is Nothing when there are none.
    ''' </summary>
    Public Class CompositeException : Inherits Exception
      Private Shared Function CreateMessage(innerExceptions As List(Of Exception)) As String
        If innerExceptions Is Nothing OrElse innerExceptions.Count = 0 Then
          Return Nothing
        Else
          Return String.Join(vbCrLf, From innerException As Exception In innerExceptions
                                 Let message As String = If(innerException Is Nothing, Nothing, innerException.Message)
                                 Where Not String.IsNullOrEmpty(message)
                                 Select message)
        End If
      End Function
      Public ReadOnly InnerExceptions As Exception()
      Public Sub New(innerExceptions As List(Of Exception))
        MyBase.New(CreateMessage(innerExceptions))
        Me.InnerExceptions = innerExceptions.ToArray
      End Sub
    End Class
    ''' <summary>
    ''' Cache of live repositories keyed by GetKey; it also serves as the lock that guards creating,
    ''' joining and dropping instances.
    ''' </summary>
    Private Shared _instances As New Dictionary(Of String, CmisRepository)
    ''' <summary>
    ''' Per session id, a multicast delegate holding DisjoinSession of every repository that session
    ''' joined.
    ''' </summary>
    Private Shared _sessionRemovedHandler As New Dictionary(Of String, Action(Of String))
    Private _cmisService As CmisServiceOverrides
    Private _key As String
    ''' <summary>
    ''' Session ids currently using this instance; Nothing marks the instance as disposed (see
    ''' IsDisposed).
    ''' </summary>
    Private _sessionIds As New HashSet(Of String)
    Private Shared ReadOnly _validClientTypes() As CmisObjectModel.Common.enumClientType

    ''' <summary>
    ''' Collects every client type except Any for the fallback loop in GetInstance and subscribes
    ''' once for the whole process to session removal.
    ''' </summary>
    Shared Sub New()
      _validClientTypes = (From value As Tuple(Of String, System.Enum) In CmisObjectModel.Constants.ServiceURIs.GetValues(GetType(CmisObjectModel.Common.enumClientType)).Values
                           Let clientType As CmisObjectModel.Common.enumClientType = DirectCast(CObj(value.Item2), CmisObjectModel.Common.enumClientType)
                           Where Not clientType = CmisObjectModel.Common.enumClientType.Any
                           Select clientType).ToArray
      AddHandler Lib02.Security.SessionManager.SessionRemoved, AddressOf OnSessionRemoved
    End Sub
    Private Sub New(cmisService As CmisServiceOverrides, client As CmisObjectModel.Contracts.ICmisClient, repositoryInfo As CmisObjectModel.Core.cmisRepositoryInfoType)
      MyBase.New(repositoryInfo, client)
      _cmisService = cmisService
    End Sub
    ''' <summary>
    ''' With clientType Any, each valid client type is tried in turn. The first call that doesn't
    ''' throw decides the result, even when that result is Nothing. If every type fails, a
    ''' CompositeException is thrown only when throwException is set; otherwise the method returns
    ''' Nothing.
    ''' </summary>
    Public Shared Shadows Function GetInstance(serviceDocUri As Uri,
                                               vendor As CmisObjectModel.Common.enumVendor,
                                               repositoryId As String,
                                               authentication As CmisObjectModel.Client.AuthenticationProvider,
                                               sessionId As String,
                                               Optional clientType As CmisObjectModel.Common.enumClientType = CmisObjectModel.Common.enumClientType.Any,
                                               Optional connectTimeout As Integer? = Nothing,
                                               Optional readWriteTimeout As Integer? = Nothing,
                                               Optional throwException As Boolean = False) As CmisRepository
      Dim key As String = GetKey(serviceDocUri, repositoryId, authentication, connectTimeout, readWriteTimeout)
      Dim result As CmisRepository = Nothing
      SyncLock _instances
        If _instances.TryGetValue(key, result) Then
          result.JoinSession(sessionId)
          Return result
        ElseIf clientType = CmisObjectModel.Common.enumClientType.Any Then
          Dim exceptions As New List(Of Exception)
          For i As Integer = 0 To _validClientTypes.Length - 1
            Try
              ' The recursive call runs on the same thread and re-enters the SyncLock on
              ' _instances, which Monitor allows. Passing True turns a failed lookup into an
              ' exception, so the loop can try the next type.
              Return CmisRepository.GetInstance(serviceDocUri,
                                                vendor,
                                                repositoryId,
                                                authentication,
                                                sessionId,
                                                _validClientTypes(i),
                                                connectTimeout,
                                                readWriteTimeout,
                                                True)
            Catch ex As Exception
              If throwException Then
                exceptions.Add(ex)
              End If
            End Try
          Next
          If exceptions.Count = 0 Then
            Return Nothing
          Else
            Throw New CmisRepository.CompositeException(exceptions)
          End If
        Else
          Dim client As CmisObjectModel.Contracts.ICmisClient = CmisObjectModel.Client.Factory.CreateClient(clientType:=clientType,
                                                                                                            serviceDocUri:=serviceDocUri,
                                                                                                            vendor:=vendor,
                                                                                                            authentication:=authentication,
                                                                                                            connectTimeout:=connectTimeout,
                                                                                                            readWriteTimeout:=readWriteTimeout)

          Dim cmisService As New CmisServiceOverrides(client)
          ' Only a successful lookup is cached and joined. A Nothing result leaves no entry, so
          ' the next call for this key tries again.
          result = cmisService.GetRepositoryInfo(repositoryId, throwException)
          If result IsNot Nothing Then
            result._key = key
            _instances.Add(key, result)
            result.JoinSession(sessionId)
          End If
          Return result
        End If
      End SyncLock
    End Function
    ''' <summary>
    ''' Joins the parts with Chr(8); Nothing parts become empty strings. For example, repository r1,
    ''' user u, connect timeout 5000 and no read/write timeout give six parts, the last of them
    ''' empty. Different passwords or timeouts therefore yield separate cache entries.
    ''' </summary>
    Private Shared Function GetKey(serviceDocUri As Uri,
                                   repositoryId As String,
                                   authentication As CmisObjectModel.Common.AuthenticationInfo,
                                   connectTimeout As Integer?,
                                   readWriteTimeout As Integer?) As String
      Return String.Join(CStr(Chr(8)), New String() {serviceDocUri.AbsoluteUri,
                                              repositoryId,
                                              authentication.User,
                                              Convert.ToBase64String(authentication.PasswordToUtf8ByteArray),
                                              If(connectTimeout.HasValue, CStr(connectTimeout.Value), Nothing),
                                              If(readWriteTimeout.HasValue, CStr(readWriteTimeout.Value), Nothing)})
    End Function
    Public Sub Dispose() Implements IDisposable.Dispose
      Dispose(True)
    End Sub
    ''' <summary>
    ''' Unhooks this instance from every session it joined and removes the cache entry only if that
    ''' entry still points to this instance, so a newer instance under the same key stays cached. A
    ''' second call returns early because _sessionIds is already Nothing.
    ''' </summary>
    Protected Sub Dispose(disposing As Boolean)
      SyncLock _instances
        If _sessionIds Is Nothing Then Return
        SyncLock _sessionIds
          For Each sessionId As String In _sessionIds
            RemoveSessionRemovedHandler(sessionId, AddressOf DisjoinSession)
          Next
          _sessionIds = Nothing
          Dim cached As CmisRepository = Nothing
          If _instances.TryGetValue(_key, cached) AndAlso cached Is Me Then _instances.Remove(_key)
        End SyncLock
      End SyncLock
    End Sub
    Public ReadOnly Property IsDisposed As Boolean
      Get
        Return _sessionIds Is Nothing
      End Get
    End Property
    ''' <summary>
    ''' Adds the handler to the session's multicast delegate; an empty session id or a Nothing
    ''' handler is ignored.
    ''' </summary>
    Private Shared Sub AddSessionRemovedHandler(sessionId As String, handler As Action(Of String))
      SyncLock _sessionRemovedHandler
        If Not String.IsNullOrEmpty(sessionId) AndAlso Not handler Is Nothing Then
          If _sessionRemovedHandler.ContainsKey(sessionId) Then
            _sessionRemovedHandler(sessionId) = CType([Delegate].Combine(_sessionRemovedHandler(sessionId), handler), Action(Of String))
          Else
            _sessionRemovedHandler.Add(sessionId, handler)
          End If
        End If
      End SyncLock
    End Sub
    ''' <summary>
    ''' Takes the handlers out of the table under the lock but invokes them after releasing it, so
    ''' DisjoinSession can take _instances without holding _sessionRemovedHandler. The exception of
    ''' one handler is swallowed so that the remaining handlers still run.
    ''' </summary>
    Private Shared Sub OnSessionRemoved(sessionId As String)
      Dim invocationList As [Delegate]()
      SyncLock _sessionRemovedHandler
        If Not String.IsNullOrEmpty(sessionId) AndAlso _sessionRemovedHandler.ContainsKey(sessionId) Then
          invocationList = _sessionRemovedHandler(sessionId).GetInvocationList
          _sessionRemovedHandler.Remove(sessionId)
        Else
          Return
        End If
      End SyncLock
      For Each handler As Action(Of String) In invocationList
        Try
          handler.Invoke(sessionId)
        Catch
        End Try
      Next
    End Sub
    ''' <summary>
    ''' Delegate.Remove matches a new AddressOf delegate by its target and method, so the one
    ''' registered in JoinSession is found. The entry is deleted once no delegate remains.
    ''' </summary>
    Private Shared Sub RemoveSessionRemovedHandler(sessionId As String, handler As Action(Of String))
      SyncLock _sessionRemovedHandler
        If Not String.IsNullOrEmpty(sessionId) AndAlso Not handler Is Nothing AndAlso _sessionRemovedHandler.ContainsKey(sessionId) Then
          handler = CType([Delegate].Remove(_sessionRemovedHandler(sessionId), handler), Action(Of String))
          Dim invocationList As [Delegate]() = If(handler Is Nothing, Nothing, handler.GetInvocationList)
          If invocationList Is Nothing OrElse invocationList.Length = 0 Then
            _sessionRemovedHandler.Remove(sessionId)
          Else
            _sessionRemovedHandler(sessionId) = handler
          End If
        End If
      End SyncLock
    End Sub
    ''' <summary>
    ''' Wraps the values of the dictionary in a cmisPropertiesType; the keys are ignored, and a
    ''' Nothing dictionary is passed on as Nothing.
    ''' </summary>
    Public Overloads Function CheckIn(objectId As String,
                                      Optional properties As Dictionary(Of String, CmisObjectModel.Core.Properties.cmisProperty) = Nothing,
                                      Optional contentStream As CmisObjectModel.Messaging.cmisContentStreamType = Nothing,
                                      Optional checkinComment As String = Nothing,
                                      Optional major As Boolean = True,
                                      Optional filter As String = Nothing,
                                      Optional includeRelationships As CmisObjectModel.Core.enumIncludeRelationships? = Nothing,
                                      Optional includePolicyIds As Boolean? = Nothing,
                                      Optional renditionFilter As String = Nothing,
                                      Optional includeACL As Boolean? = Nothing,
                                      Optional includeAllowableActions As Boolean? = Nothing) As Client.CmisDocument

      Return MyBase.CheckIn(objectId:=objectId,
                            properties:=If(properties Is Nothing, Nothing, New CmisObjectModel.Core.Collections.cmisPropertiesType(properties.Values.ToArray)),
                            contentStream:=contentStream,
                            checkinComment:=checkinComment,
                            major:=major,
                            filter:=filter,
                            includeRelationships:=includeRelationships,
                            includePolicyIds:=includePolicyIds,
                            renditionFilter:=renditionFilter,
                            includeACL:=includeACL,
                            includeAllowableActions:=includeAllowableActions)
    End Function

    Public Overrides ReadOnly Property CmisService As CmisObjectModel.Client.CmisService
      Get
        Return _cmisService
      End Get
    End Property
    Public Shared Function CreateAuthentication(credentials As UserPasswordInfo.LoginCredentials) As CmisObjectModel.Client.AuthenticationProvider
      Return CreateAuthentication(credentials.UserName, credentials.Password)
    End Function
    Public Shared Function CreateAuthentication(user As String, password As System.Security.SecureString) As CmisObjectModel.Client.AuthenticationProvider
      Return CmisObjectModel.Client.AuthenticationProvider.CreateInstance(user, password)
    End Function
    ''' <summary>
    ''' Copies the characters one by one into a SecureString; a Nothing array yields a Nothing
    ''' SecureString rather than an empty one.
    ''' </summary>
    Public Shared Function CreateAuthentication(user As String, password() As Char) As CmisObjectModel.Client.AuthenticationProvider
      Dim pwd As System.Security.SecureString = Nothing
      If password IsNot Nothing Then
        pwd = New System.Security.SecureString
        For i As Integer = 0 To password.Length - 1
          pwd.AppendChar(password(i))
        Next
      End If
      Return CreateAuthentication(user, pwd)
    End Function
    ''' <summary>
    ''' Decodes the bytes as UTF-8 and continues through the char-array overload.
    ''' </summary>
    Public Shared Function CreateAuthentication(user As String, passwordUTF8 As Byte()) As CmisObjectModel.Client.AuthenticationProvider
      If passwordUTF8 Is Nothing Then
        Return CreateAuthentication(user, CType(Nothing, System.Security.SecureString))
      Else
        Return CreateAuthentication(user, System.Text.Encoding.UTF8.GetChars(passwordUTF8))
      End If
    End Function
    ''' <summary>
    ''' Runs when a joined session ends. The last leaving session removes the cache entry, so the
    ''' next GetInstance creates a new instance; the instance itself is not disposed here.
    ''' </summary>
    Private Sub DisjoinSession(sessionId As String)
      SyncLock _instances
        SyncLock _sessionIds
          _sessionIds.Remove(sessionId)
          If _sessionIds.Count = 0 Then
            _instances.Remove(_key)
          End If
        End SyncLock
      End SyncLock
    End Sub
    ''' <summary>
    ''' HashSet.Add returns False for a session that already joined, so each session registers its
    ''' handler only once per instance; empty ids are never tracked.
    ''' </summary>
    Private Sub JoinSession(sessionId As String)
      SyncLock _sessionIds
        If Not String.IsNullOrEmpty(sessionId) AndAlso _sessionIds.Add(sessionId) Then
          AddSessionRemovedHandler(sessionId, AddressOf DisjoinSession)
        End If
      End SyncLock
    End Sub
    ''' <summary>
    ''' False when the repository reports no capabilities.
    ''' </summary>
    Public ReadOnly Property PWCUpdatable As Boolean
      Get
        Return Not Capabilities Is Nothing AndAlso Capabilities.CapabilityPWCUpdatable
      End Get
    End Property
    Private ReadOnly Property this As CmisRepository
      Get
        Return Me
      End Get
    End Property

  End Class
End Namespace
