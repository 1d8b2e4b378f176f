Imports Lib02.Security

Namespace Communication
  Partial Public Class ThinClient

    ''' <summary>
    ''' The connection the requests go through; Nothing until OpenConnection (or CreateInstance with
    ''' an existing connection) sets it.
    ''' </summary>
    Private _serverConnection As ServerConnection

    ''' <summary>
    ''' Makes the connection that OpenConnection and Reconnect log in with.
    ''' </summary>
    Private _fnCreateServerConnection As Func(Of ServerConnection)

    Protected Sub New(serviceUri As String, identity As Identity,
                      cultureInfo As String, version As String, workstation As String, lan As String,
                      enableAutoReconnect As Boolean, clientTypeIdent As ClientTypeIdentifier, pingInterval As Integer)
      _serviceUri = serviceUri
      _identity = identity
      _cultureInfo = cultureInfo
      _version = version
      _workstation = workstation
      _lan = lan
      _enableAutoReconnect = enableAutoReconnect
      _clientTypeIdent = clientTypeIdent
      _pingInterval = pingInterval
      _clientId = Connection.ApplicationId
      _securitySetting = If(TryCast(BaseSecuritySetting.AppSecuritySetting, SecuritySetting), New SecuritySetting())
      _contexts = New Dictionary(Of String, Object)
      _cacheableDocuments = New Dictionary(Of String, ServerDocument)
      File = New FileActions(Of ThinClient)(Me)
      TelteRia6 = New TelteRia6Extensions(Me)
      ResourceDocument = New ResourceDocumentExtensions(Me)
      _fnCreateServerConnection = AddressOf CreateServerConnectionWCF
    End Sub

    ''' <summary>
    ''' The request that BeginGenQuery runs on a pool thread.
    ''' </summary>
    Private Function GenQueryRequest(action As String, context As String, data As DataSet, transactionId As String,
                                     mainRowCardinality As ServerResponse.enumCardinality, requestToken As RequestToken) As ServerResponse
      Return GenQuery(action, context, data, transactionId, mainRowCardinality, requestToken)
    End Function

    ''' <summary>
    ''' Refills the cache with the changed document (runs on a pool thread after a change event).
    ''' </summary>
    Private Sub _cacheDocuments_CallbackHandler(e As Lib04.EventBus.EventArgs)
      Dim key As String = GetCacheableKey(e.Context, e.PKey)
      SyncLock _cacheableDocuments
        _cacheableDocuments.Remove(key)
      End SyncLock
      Try
        GetDocument(e.Context, e.PKey, cacheable:=True, suppressDoEvents:=True)
      Catch ex As Global.System.Exception
        ' A failed refill leaves the entry out; the next cacheable read fetches it.
      End Try
    End Sub

    Partial Private Class AsyncResult(Of TResult)

      ''' <summary>Completes the request with its result and releases the waiters.</summary>
      Public Sub SetAsCompleted(result As TResult, completedSynchronously As Boolean)
        _completedSynchronously = completedSynchronously
        Me.Result = result
        AsyncWaitHandle(True).Set()
      End Sub

      ''' <summary>Completes the request with its failure and releases the waiters.</summary>
      Public Sub SetAsCompleted(exception As Global.System.Exception, completedSynchronously As Boolean)
        _completedSynchronously = completedSynchronously
        LastException = exception
        AsyncWaitHandle(True).Set()
      End Sub

    End Class

  End Class
End Namespace
