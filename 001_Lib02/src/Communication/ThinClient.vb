' Client-side entry point for talking to the server. The CreateInstance factories either choose a
' subclass from the kind of application or wrap an existing ServerConnection, and the instance
' then holds the login identity, culture, document cache and connection state. Most Begin* methods
' build a Command bound to this instance and start it through Command.BeginInvoke. BeginGenQuery
' instead runs GenQueryRequest on the thread pool, and BeginCreateDocument can finish
' synchronously when its row fails validation. Events of the wrapped WCF connection are re-raised
' as this class's own events, an event-bus listener keeps the cacheable-document dictionary in
' step with server changes, and Dispose closes the connection.
Imports System.Threading

Namespace Communication
  ''' <summary>
  ''' Class acting as thin, light-weight ServerConnection. Use this one in code on client side.
  ''' The other class, ServerConnection, is used on server side only.
  ''' </summary>
  Partial Public Class ThinClient
    Implements IDisposable


#Region "Members"

    Private Const ciMaxAutoReconnects As Integer = 1
    ''' <summary>
    ''' Indicator of disposal
    ''' </summary>
    Private _disposed As Boolean

    Private _dataChangedListener As Func(Of Lib04.EventBus.EventArgs, Lib04.Common.Enums.Enums.enumEventBusListenerResult)
    Private _listener As Lib04.EventBus.WeakListener

    Private _adrsId As String
    ''' <summary>
    ''' Cache of server documents keyed by GetCacheableKey(context, pKey). DataChangedListener locks
    ''' on this dictionary object itself before removing an entry, so any other code that writes to
    ''' it must take the same lock to stay consistent.
    ''' </summary>
    Private _cacheableDocuments As Dictionary(Of String, ServerDocument)
    Private ReadOnly _clientId As System.Xml.UniqueId
    Private _clientTypeIdent As ClientTypeIdentifier
    ''' <summary>
    ''' Nullable so that "no state known yet" can be told apart from a real return code. The
    ''' ServerConnection overload of CreateInstance sets it to Ok when a connection is given and to
    ''' NoConnection when it is Nothing.
    ''' </summary>
    Private _connectionState As Nullable(Of PatConstants.enumReturnCode)
    Private _contexts As Dictionary(Of String, Object)
    Private _cultureInfo As String
    Public ReadOnly File As FileActions
    Private _firms As DataTable
    ''' <summary>
    ''' For the ServerConnection overload of CreateInstance, this comes in as True only when a
    ''' reconnect delegate was supplied, so a wrapped connection without fnReconnect never
    ''' auto-reconnects.
    ''' </summary>
    Private _enableAutoReconnect As Boolean
    Private _frmo As DataSet
    ''' <summary>
    ''' These three responses are Shared, so each is built once per process and the same object is
    ''' handed to every ThinClient instance that uses it, rather than a fresh response per request.
    ''' </summary>
    Private Shared _genQueryCoreAbortedResult As ServerResponse = New ServerResponse("Request aborted", PatConstants.enumReturnCode.Aborted)
    Private Shared _genQueryCoreFailureResult As ServerResponse = New ServerResponse(CType(Nothing, Protocol), CType(Nothing, DataSet), CType(Nothing, Protocol))
    Private Shared _genQueryCoreTimeoutResult As ServerResponse = New ServerResponse("Request Timeout", PatConstants.enumReturnCode.Timeout)
    Private _identity As Security.Identity
    Private _lan As String
    Private _lastOpenConnectionException As Exception
    Private _menu As DataTable
    ''' <summary>
    ''' A single Shared exception instance, built once with the not-connected message and return
    ''' code, for use by every instance.
    ''' </summary>
    Private Shared _notConnectedException As IO.ContentStream.ContentStreamException = New IO.ContentStream.ContentStreamException(My.Resources.Helper_.errNotConnected, PatConstants.enumReturnCode.NotConnected)
    Public ReadOnly TelteRia6 As TelteRia6Extensions
    Private _pingInterval As Integer
    Private _pingTimer As PingTimer
    Public ReadOnly ResourceDocument As ResourceDocumentExtensions
    Private _securitySetting As Security.SecuritySetting
    Private _serviceUri As String
    ''' <summary>
    ''' Only the isMainConnection overload of CreateInstance assigns this, and it does so after the
    ''' constructor has returned, so constructor code always sees False here.
    ''' </summary>
    Private _isMainConnection As Boolean
    Private _version As String
    Private _workstation As String

    ''' <summary>
    ''' Because this is WithEvents, assigning a new value detaches the Handles methods below from
    ''' the previous connection and attaches them to the new one. While it is Nothing, for example
    ''' when the wrapped ServerConnection is not a ServerConnectionWCF, no connection events are
    ''' forwarded.
    ''' </summary>
    Private WithEvents _serverConnectionWCF As ServerConnectionWCF

#End Region ' Members


#Region "Creation"

    ''' <summary>
    ''' Runs once, before the first use of ThinClient or any subclass, and marks the resource
    ''' provider as running in a client application before any instance exists.
    ''' </summary>
    Shared Sub New()
      IO.ResourceProvider.ApplicationType(True) = PatConstants.enumApplicationType.client
    End Sub

#Region "CreateInstance"

    ''' <summary>
    ''' The optional applicationType defaults to "other", not "default", so auto-detection only
    ''' happens when a caller passes enumExecutableType.default explicitly, as the ServerConnection
    ''' overload below does. Every path returns a new instance, never Nothing.
    ''' </summary>
    Public Shared Function CreateInstance(ByVal serviceUri As ServiceUri, _
                                          ByVal identity As Security.Identity, _
                                          ByVal cultureInfo As String, _
                                          Optional ByVal applicationType As enumExecutableType = enumExecutableType.other, _
                                          Optional ByVal version As String = Nothing, _
                                          Optional ByVal workstation As String = Nothing, _
                                          Optional ByVal lan As String = Nothing, _
                                          Optional ByVal enableAutoReconnect As Boolean = True, _
                                          Optional ByVal clientTypeIdent As ClientTypeIdentifier = Nothing, _
                                          Optional ByVal pingInterval As Integer = 5) As ThinClient

      ' The detection order is WPF first, then WinForms, then "other". For example, a WinForms
      ' process with one open form gets ThinWinFormsClient, but the same process before any form
      ' is shown falls through to "other" and gets a plain ThinClient. Detection never produces
      ' consoleApplication, so a caller must ask for that kind explicitly.
      If applicationType = enumExecutableType.default Then
        If IO.ResourceProvider.ExecutableTypeSelector.IsWpfApplication() Then
          applicationType = enumExecutableType.wpfApplication
        ElseIf System.Windows.Forms.Application.OpenForms.Count > 0 Then
          applicationType = enumExecutableType.winFormsApplication
        Else
          applicationType = enumExecutableType.other
        End If
      End If

      ' Every subclass constructor receives the same arguments in the same order. Only the
      ' concrete type differs, and any "other" value lands on the base ThinClient.
      Select Case applicationType
        Case enumExecutableType.consoleApplication
          Return New ThinSTAClient(serviceUri, identity, cultureInfo, version, workstation, lan, enableAutoReconnect, clientTypeIdent, pingInterval)
        Case enumExecutableType.winFormsApplication
          Return New ThinWinFormsClient(serviceUri, identity, cultureInfo, version, workstation, lan, enableAutoReconnect, clientTypeIdent, pingInterval)
        Case enumExecutableType.wpfApplication
          Return New ThinWpfClient(serviceUri, identity, cultureInfo, version, workstation, lan, enableAutoReconnect, clientTypeIdent, pingInterval)
        Case Else
          Return New ThinClient(serviceUri, identity, cultureInfo, version, workstation, lan, enableAutoReconnect, clientTypeIdent, pingInterval)
      End Select

    End Function

    ''' <summary>
    ''' Delegates all creation to the overload above and then sets the main-connection flag on the
    ''' finished object, so the flag cannot influence anything the constructor does.
    ''' </summary>
    Public Shared Function CreateInstance(ByVal serviceUri As ServiceUri, _
                                      ByVal identity As Security.Identity, _
                                      ByVal cultureInfo As String, _
                                      ByVal isMainConnection As Boolean, _
                                      Optional ByVal applicationType As enumExecutableType = enumExecutableType.other, _
                                      Optional ByVal version As String = Nothing, _
                                      Optional ByVal workstation As String = Nothing, _
                                      Optional ByVal lan As String = Nothing, _
                                      Optional ByVal enableAutoReconnect As Boolean = True, _
                                      Optional ByVal clientTypeIdent As ClientTypeIdentifier = Nothing, _
                                      Optional ByVal pingInterval As Integer = 5) As ThinClient

      Dim result As ThinClient = CreateInstance(serviceUri, identity, cultureInfo, applicationType, version, workstation, lan, enableAutoReconnect, clientTypeIdent, pingInterval)
      If result IsNot Nothing Then
        result._isMainConnection = isMainConnection
      End If
      Return result
    End Function

    ''' <summary>
    ''' Wraps an already-open ServerConnection instead of letting the client open its own. Its URL,
    ''' identity, culture, version and client type are copied into the new client, the application
    ''' kind is auto-detected, and pingInterval defaults to 0 here rather than 5.
    ''' </summary>
    Public Shared Function CreateInstance(ByVal serverConnection As ServerConnection, _
                                          ByVal fnReconnect As Func(Of ServerConnection), _
                                          Optional ByVal workstation As String = Nothing, _
                                          Optional ByVal lan As String = Nothing, _
                                          Optional ByVal pingInterval As Integer = 0) As ThinClient
      ' When serverConnection is Nothing, the null-conditional accesses pass Nothing for every
      ' value taken from it, and the service URI is Nothing as well. Otherwise the Url string is
      ' parsed into a System.Uri, which throws if it is not a valid absolute URI, and that Uri is
      ' then converted to a ServiceUri.
      Dim result As ThinClient = CreateInstance(If(serverConnection Is Nothing, Nothing, CType(New Uri(serverConnection.Url), ServiceUri)), _
                                                serverConnection?.LoginIdentity, _
                                                serverConnection?.CultureInfo, _
                                                enumExecutableType.default, _
                                                serverConnection?.Version, _
                                                workstation, _
                                                lan, _
                                                enableAutoReconnect:=(fnReconnect IsNot Nothing), _
                                                clientTypeIdent:=serverConnection?.ClientTypeIdent, _
                                                pingInterval:=pingInterval)
      ' These fields are set before ReadConnectionInfo runs, so that call already sees the wrapped
      ' connection and its state. Moving ReadConnectionInfo above them would make it read the
      ' fields before they are filled.
      With result
        ' A missing reconnect delegate is replaced by one that returns Nothing, so code that
        ' invokes _fnCreateServerConnection never has to test the delegate itself for Nothing.
        ._fnCreateServerConnection = If(fnReconnect, New Func(Of ServerConnection)(Function() Nothing))
        ._serverConnection = serverConnection ' no reconnect necessary
        ' TryCast yields Nothing for any connection that is not a ServerConnectionWCF. Assigning
        ' the WithEvents field here also hooks the connection-event handlers to this connection.
        ._serverConnectionWCF = TryCast(serverConnection, ServerConnectionWCF)
        ._connectionState = New Nullable(Of PatConstants.enumReturnCode)( _
                            If(serverConnection Is Nothing, PatConstants.enumReturnCode.NoConnection, PatConstants.enumReturnCode.Ok))
        .ReadConnectionInfo()
      End With
      Return result
    End Function
#End Region ' CreateInstance


    ''' <summary>
    ''' Public entry point of the dispose pattern. It passes True so that managed resources,
    ''' including the open connection, are released.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
      Dispose(True)
    End Sub ' Overloads Sub Dispose


    ''' <summary>
    ''' The disposed flag is set whether or not disposing is True, and before the connection is
    ''' closed, so Disposed already reads True while CloseConnection runs. Subclasses that override
    ''' this method should call the base version so the connection still gets closed.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
      _disposed = True
      If disposing Then
        ' clean managed objects here

        ' close connection if open
        Me.CloseConnection()

      End If
    End Sub ' Overloads Sub Dispose

    Public ReadOnly Property Disposed() As Boolean
      Get
        Return _disposed
      End Get
    End Property

#End Region ' Creation


#Region "EventHandling"

    ''' <summary>
    ''' The delegate method is valid to RegisterDataChangedListener for the
    ''' data changes happening in the same context only (former PKeyChangedListener).
    ''' Therefore, the context filtering here is redundant. However, the method can be modified to 
    ''' be used for other EventArgs and the method's name changed to the general 'DataChangedListener'
    ''' </summary>
    Private Function DataChangedListener(ByVal e As Lib04.EventBus.EventArgs) As Lib04.Common.Enums.Enums.enumEventBusListenerResult
      ' The cache key is derived from the event's context and PKey in the same way cached
      ' documents are stored, so an event only affects the entry for that exact document.
      Dim key As String = GetCacheableKey(e.Context, e.PKey)
      ' The entry is removed only when every bit of 2560 is present in Action. An Action that
      ' carries just part of those bits takes the refill branch instead.
      If ((e.Action) And 2560) = 2560 Then
        ' PID1737: the deleted or obsolete SaveAs document at the remote clients' _cacheableDocuments cache - must be removed
        SyncLock _cacheableDocuments
          _cacheableDocuments.Remove(key)
        End SyncLock
      Else
        ' there are additional changes have been made to such cacheable document after delete
        ' let us refill the cache with the new document on the background
        ' we don't risk, that one of following call changes the document again, because we got 
        ' the close signal only via the standard alert mechanism by the events got over after 
        ' saving or deletion of the document has been successfully completed !!!
        Threading.ThreadPool.QueueUserWorkItem(Sub(state As Object) _cacheDocuments_CallbackHandler(e))
      End If
      ' Both branches report the event as handled, including the refill branch, whose actual work
      ' has not run yet at this point.
      Return Lib04.Common.Enums.Enums.enumEventBusListenerResult.EventHandled
    End Function


    ''' <summary>
    ''' These events re-raise the WCF connection's events unchanged. The Thread argument comes from
    ''' the underlying connection, so a handler may run on a thread other than the UI thread.
    ''' </summary>
    Public Event ConnectionClosed As ConnectionClosedEventHandler
    Public Event ConnectionClosing As ConnectionClosingEventHandler
    Public Event ConnectionFaulted As ConnectionFaultedEventHandler
    Public Event ConnectionOpened As ConnectionOpenedEventHandler
    Public Event ConnectionOpening As ConnectionOpeningEventHandler

    Private Sub _serverConnection_ConnectionClosed(ByVal thread As Threading.Thread) Handles _serverConnectionWCF.ConnectionClosed
      RaiseEvent ConnectionClosed(thread)
    End Sub ' _serverConnection_ConnectionClosed

    Private Sub _serverConnection_ConnectionClosing(ByVal thread As Threading.Thread) Handles _serverConnectionWCF.ConnectionClosing
      RaiseEvent ConnectionClosing(thread)
    End Sub ' _serverConnection_ConnectionClosing

    Private Sub _serverConnection_ConnectionFaulted() Handles _serverConnectionWCF.ConnectionFaulted
      RaiseEvent ConnectionFaulted()
    End Sub ' _serverConnection_ConnectionFaulted

    Private Sub _serverConnection_ConnectionOpened(ByVal thread As Threading.Thread) Handles _serverConnectionWCF.ConnectionOpened
      RaiseEvent ConnectionOpened(thread)
    End Sub ' _serverConnection_ConnectionOpened

    Private Sub _serverConnection_ConnectionOpening(ByVal thread As Threading.Thread) Handles _serverConnectionWCF.ConnectionOpening
      RaiseEvent ConnectionOpening(thread)
    End Sub ' _serverConnection_ConnectionOpening

#End Region ' EventHandling


#Region "Properties"

#Region "obsolete Members"

    ''' <summary>
    ''' Obsolete with True turns every call into a compile error. The bodies below only forward to
    ''' their replacements with default arguments and are kept for reference.
    ''' </summary>
    <Obsolete("Use GetAppendix() instead.", True)>
    Public Function GetAppendixDS(ByVal context As String, ByVal pKey As String) As ServerResponse
      Return GetAppendix(context, pKey, False, Nothing)
    End Function ' GetAppendixDS

    <Obsolete("Use InitQuery() instead.", True)>
    Public Function GetFilter(ByVal context As String, Optional ByVal queryId As String = Nothing) As ServerResponse
      Return InitQuery(context, queryId, Nothing)
    End Function ' GetFilter

    <Obsolete("Use NewDocument() instead.", True)>
    Public Function GetNewDocument(ByVal context As String, _
                                   Optional ByVal copyFromPKey As String = Nothing) As ServerResponse
      Return NewDocument(context, copyFromPKey, Nothing)
    End Function ' GetNewDocument

    <Obsolete("Use GetDocument(PatConstants.DataContext.GS.dcTemplate, pKey, cacheable:=True, suppressDoEvents:=True).GetFirstDataOf(PatConstants.DataContext.GS.dcTemplate) instead.", True)>
    Function GetTemplateData(ByVal pKey As String) As DataSet
      ' Unlike the suggested replacement, this body uses the literal context "GS.TMPL" both for
      ' the request and for picking the first data set out of the response.
      Return GetDocument("GS.TMPL", pKey, Nothing, False, ServerResponse.enumCardinality.single, True, True, True, Nothing).GetFirstDataOf("GS.TMPL")
    End Function ' GetTemplateData

    <Obsolete("Use CreateDocument() instead.", True)>
    Public Function RequestInsert(ByVal context As String, ByVal mainRow As System.Data.DataRow, _
                                  ByVal transId As String, Optional ByVal embeddedTransaction As Boolean = False) As ServerResponse
      Return CreateDocument(context, mainRow, transId, embeddedTransaction, ServerResponse.enumCardinality.single, Nothing)
    End Function ' RequestInsert

    <Obsolete("Use UpdateDocument() instead.", True)>
    Public Function RequestUpdate(ByVal context As String, ByVal mainRow As System.Data.DataRow, _
                                  ByVal transId As String, Optional ByVal embeddedTransaction As Boolean = False) As ServerResponse
      Return UpdateDocument(context, mainRow, transId, embeddedTransaction, Nothing)
    End Function ' RequestUpdate

    ''' <summary>
    ''' Marked Obsolete without True, so callers only get a warning. It returns the very same object
    ''' as UserPswdData.
    ''' </summary>
    <Obsolete("Use UserPswdData instead.")>
    Public ReadOnly Property UserSettings() As DataSet
      Get
        Return UserPswdData
      End Get
    End Property

#End Region ' obsolete Members

    Public ReadOnly Property AdrsId() As String
      Get
        Return _adrsId
      End Get
    End Property

    Public Function BeginCancelUpdate(ByVal context As String, _
                                      ByVal pKey As String, _
                                      ByVal transactionId As String, _
                                      Optional ByVal requestToken As RequestToken = Nothing, _
                                      Optional ByVal callback As AsyncCallback = Nothing, _
                                      Optional ByVal asyncState As Object = Nothing) _
                                      As IAsyncResult

      ' Like most Begin* methods, this only packages the arguments into a Command tied to this
      ' client and starts it. Nothing is passed as BeginInvoke's third argument, so the command
      ' gets no extra state.
      Dim cmd As Command = Command.CancelUpdateCommand(Me, context, pKey, transactionId, requestToken)
      Return cmd.BeginInvoke(callback, asyncState, Nothing)

    End Function ' BeginCancelUpdate

    ''' <summary>
    ''' Clients needs the synchronous method if called by Service interface.
    ''' This can be introduced by a synchronous method.
    ''' </summary>
    Public Function BeginCopyIntoFirm(ByVal context As String, _
                                      ByVal pKeys() As String, _
                                      ByVal overwrite As Boolean, _
                                      ByVal targetFirm As String, _
                                      ByVal targetUser As String, _
                                      ByVal password As String, _
                                      ByVal transactionId As String, _
                                      ByVal embeddedTransaction As Boolean, _
                                      Optional ByVal requestToken As RequestToken = Nothing, _
                                      Optional ByVal callback As AsyncCallback = Nothing, _
                                      Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      ' The target credentials, including the password, are handed to the command as given, and
      ' overwrite decides what happens to documents that already exist in the target firm.
      Dim cmd As Command = Command.CopyIntoFirmCommand(Me, context, pKeys, overwrite, targetFirm, targetUser, password, transactionId, embeddedTransaction, requestToken)
      Return cmd.BeginInvoke(callback, asyncState, Nothing)
    End Function

    Public Function BeginCreateDocument(ByVal context As String, _
                                        ByVal mainRow As System.Data.DataRow, _
                                        ByVal transactionId As String, _
                                        Optional ByVal embeddedTransaction As Boolean = False, _
                                        Optional ByVal mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.single, _
                                        Optional ByVal requestToken As RequestToken = Nothing, _
                                        Optional ByVal callback As AsyncCallback = Nothing, _
                                        Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      ' The Boolean embeddedTransaction is turned into a WriteDocumentParameterCollection only
      ' when it is True. False passes Nothing, so no server parameters are sent at all.
      Return BeginCreateDocument(context, mainRow, transactionId, _
                                 If(embeddedTransaction, New ServerParameterCollection.WriteDocumentParameterCollection(embeddedTransaction), Nothing), _
                                 mainRowCardinality, requestToken, callback, asyncState)

    End Function ' BeginCreateDocument

    Public Function BeginCreateDocument(ByVal context As String, _
                                        ByVal mainRow As System.Data.DataRow, _
                                        ByVal transactionId As String, _
                                        ByVal serverParameters As ServerParameterCollection, _
                                        Optional ByVal mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.single, _
                                        Optional ByVal requestToken As RequestToken = Nothing, _
                                        Optional ByVal callback As AsyncCallback = Nothing, _
                                        Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      ' A row whose table does not belong to a DataSet is treated like a missing row: the call
      ' completes with a Nothing result and no error text.
      Dim ds As DataSet = If(mainRow Is Nothing, Nothing, mainRow.Table.DataSet)
      Dim response As ServerResponse
      If ds Is Nothing Then
        response = Nothing
      ElseIf (mainRow.RowState = DataRowState.Deleted OrElse mainRow.RowState = DataRowState.Detached) OrElse mainRow.RowState = DataRowState.Unchanged Then
        response = New ServerResponse(My.Resources.Helper_.errInvalidRowState)
      Else
        Dim table As DataTable = mainRow.Table

        ' The main table must have a column named exactly "PKEY" and at most one row.
        ' DataTable.Rows still contains rows marked as deleted, so a single deleted extra row is
        ' enough to trigger the too-many-main-rows response.
        Dim pKey As System.Data.DataColumn = table.Columns("PKEY")
        If pKey Is Nothing Then
          response = New ServerResponse(My.Resources.Helper_.errPKeyColumnNotFound)
        ElseIf table.Rows.Count > 1 Then
          response = New ServerResponse(My.Resources.Helper_.errTooManyMainRows)
        Else
          ' For a Modified row, the original PKEY value is sent as the target. For example, a row
          ' loaded with PKEY "A1" and then edited to "B2" sends "A1". An Added row sends Nothing.
          Dim targetPkey As String = CStr(If(mainRow.RowState = DataRowState.Modified, DataFacade.ColValue(mainRow, pKey, Nothing, DataRowVersion.Original), Nothing))

          Dim cmd As Command = Command.CreateDocumentCommand(Me, _
                                                             context, _
                                                             targetPkey, _
                                                             ds.Copy(), _
                                                             transactionId, _
                                                             serverParameters, _
                                                             table.TableName, _
                                                             mainRowCardinality, _
                                                             requestToken)
          Return cmd.BeginInvoke(callback, asyncState, Nothing)
        End If
      End If

      ' Every early exit ends here: the result is wrapped in an already-finished async result, and
      ' the callback runs synchronously on the caller's thread before this method returns. A
      ' callback must therefore not assume it runs later or on another thread.
      Dim asyncResult As New AsyncGenQueryResult(asyncState, True) With
              {.Result = response}
      If callback IsNot Nothing Then callback.Invoke(asyncResult)
      Return asyncResult

    End Function ' BeginCreateDocument

    Public Function BeginDeleteDocument(ByVal context As String, _
                                        ByVal pKey As String, _
                                        Optional ByVal transactionId As String = Nothing, _
                                        Optional ByVal commit As Boolean = False, _
                                        Optional ByVal embeddedTransaction As Boolean = False, _
                                        Optional ByVal requestToken As RequestToken = Nothing, _
                                        Optional ByVal callback As AsyncCallback = Nothing, _
                                        Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      ' The single key is wrapped in a one-element array and sent through the same command as
      ' BeginDeleteDocuments. commit is not given to the command factory; it reaches BeginInvoke
      ' only inside the state dictionary, together with transactionId.
      Dim cmd As Command = Command.DeleteDocumentsCommand(Me, context, New String() {pKey}, transactionId, embeddedTransaction, requestToken)
      Return cmd.BeginInvoke(callback, asyncState, New Dictionary(Of String, Object) From {{"commit", commit}, {"transactionId", transactionId}})

    End Function ' BeginDeleteDocument

    Public Function BeginDeleteDocuments(ByVal context As String, _
                                         ByVal pKeys As String(), _
                                         Optional ByVal transactionId As String = Nothing, _
                                         Optional ByVal commit As Boolean = False, _
                                         Optional ByVal embeddedTransaction As Boolean = False, _
                                         Optional ByVal requestToken As RequestToken = Nothing, _
                                         Optional ByVal callback As AsyncCallback = Nothing, _
                                         Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      Dim cmd As Command = Command.DeleteDocumentsCommand(Me, context, pKeys, transactionId, embeddedTransaction, requestToken)
      ' The keys array is passed on as given. The "commit" and "transactionId" dictionary entries
      ' must keep these exact names, because that dictionary is the only place commit travels.
      Return cmd.BeginInvoke(callback, asyncState, New Dictionary(Of String, Object) From {{"commit", commit}, {"transactionId", transactionId}})

    End Function ' BeginDeleteDocuments

    Public Function BeginDoQuery(ByVal queryDescriptor As Lib04.Query.QueryDescriptor, _
                                 Optional ByVal requestToken As RequestToken = Nothing, _
                                 Optional ByVal callback As AsyncCallback = Nothing, _
                                 Optional ByVal asyncState As Object = Nothing) As IAsyncResult
      ' Shortcut that fixes countOnly to False, so a full result is requested. Pass countOnly
      ' explicitly to ask only for a count.
      Return BeginDoQuery(queryDescriptor, False, requestToken, callback, asyncState)
    End Function

    Public Function BeginDoQuery(ByVal queryDescriptor As Lib04.Query.QueryDescriptor, _
                                 ByVal countOnly As Boolean, _
                                 Optional ByVal requestToken As RequestToken = Nothing, _
                                 Optional ByVal callback As AsyncCallback = Nothing, _
                                 Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      ' With no transaction, the command is built with Nothing as transactionId, so the query is
      ' not tied to an open transaction.
      Dim cmd As Command = Command.DoQueryCommand(Me, queryDescriptor, Nothing, countOnly, requestToken)
      Return cmd.BeginInvoke(callback, asyncState, Nothing)

    End Function ' BeginDoQuery

    Public Function BeginDoQuery(ByVal queryDescriptor As Lib04.Query.QueryDescriptor, _
                                 ByVal transactionId As String, _
                                 Optional ByVal requestToken As RequestToken = Nothing, _
                                 Optional ByVal callback As AsyncCallback = Nothing, _
                                 Optional ByVal asyncState As Object = Nothing) As IAsyncResult
      Return BeginDoQuery(queryDescriptor, transactionId, False, requestToken, callback, asyncState)
    End Function

    Public Function BeginDoQuery(ByVal queryDescriptor As Lib04.Query.QueryDescriptor, _
                                 ByVal transactionId As String, _
                                 ByVal countOnly As Boolean, _
                                   Optional ByVal requestToken As RequestToken = Nothing, _
                                   Optional ByVal callback As AsyncCallback = Nothing, _
                                   Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      Dim cmd As Command = Command.DoQueryCommand(Me, queryDescriptor, transactionId, countOnly, requestToken)
      Return cmd.BeginInvoke(callback, asyncState, Nothing)

    End Function ' BeginDoQuery 

    Public Function BeginDoQuery(ByVal queryDescriptor As Lib04.Query.QueryDescriptor, _
                                 ByVal pKey As String, _
                                 ByVal transactionId As String, _
                                 Optional ByVal requestToken As RequestToken = Nothing, _
                                 Optional ByVal callback As AsyncCallback = Nothing, _
                                 Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      ' The caller's filters are thrown away and replaced by one exact-key filter for pKey. Firm,
      ' context, list items, table selectors and conditions are copied from the given descriptor
      ' into the new one.
      Dim filterItems As New List(Of Lib04.Query.FilterItemDescriptor) From {New Lib04.Query.FilterItemDescriptor( _
                                                                        "NONE.PKEYEXACT", "A", _
                                                                        New Dictionary(Of String, String) From {{"VALUE", pKey}})}
      With queryDescriptor
        queryDescriptor = New Lib04.Query.QueryDescriptor(.Firm, .Context, filterItems, "A", True, .ListItems, .TableSelectors, .PreCondition, .ValueListCondition, False)
      End With

      ' After rebuilding the descriptor, the call goes through the transaction overload, so
      ' countOnly is always False on this path.
      Return BeginDoQuery(queryDescriptor, transactionId, requestToken, callback, asyncState)

    End Function ' BeginDoQuery

    Public Function BeginDoQuery(ByVal queryDescriptor As Lib04.Query.QueryDescriptor, _
                                 ByVal pKeys As String(), _
                                 ByVal transactionId As String, _
                                 Optional ByVal requestToken As RequestToken = Nothing, _
                                 Optional ByVal callback As AsyncCallback = Nothing, _
                                 Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      ' The keys are serialized to XML and sent as the single VALUE of a "NONE.PKEYS" filter. As
      ' in the single-key overload, any filters already on the descriptor are discarded.
      Dim pKeysXml As String = PatConstants.ContextSpecific.Filter.StaticFilters.PKeysToXml(pKeys)

      Dim filterItems = New List(Of Lib04.Query.FilterItemDescriptor) From { _
                                   New Lib04.Query.FilterItemDescriptor("NONE.PKEYS", "A", _
                                                            New Global.System.Collections.Generic.Dictionary(Of String, String) From {{"VALUE", pKeysXml}})}
      With queryDescriptor
        queryDescriptor = New Lib04.Query.QueryDescriptor(.Firm, .Context, filterItems, "A", True, .ListItems, .TableSelectors, .PreCondition, .ValueListCondition, False)
      End With
      Return BeginDoQuery(queryDescriptor, transactionId, requestToken, callback, asyncState)

    End Function ' BeginDoQuery

    Public Function BeginDoQuery(ByVal targetContext As String, ByVal dsQuery As DataSet, _
                                 Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, _
                                 Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      ' The query is fully described by the DataSet. No QueryDescriptor is built, and no
      ' transaction or countOnly option can be set on this path.
      Dim cmd As Command = Command.DoQueryCommand(Me, targetContext, dsQuery, requestToken)
      Return cmd.BeginInvoke(callback, asyncState, Nothing)

    End Function ' BeginDoQuery 

    Public Function BeginDoQuery(ByVal targetContext As String, _
                                 ByVal pKey As String, _
                                 ByVal transactionId As String, _
                                    ByVal listPKey As String, _
                                    Optional ByVal requestToken As RequestToken = Nothing, _
                                    Optional ByVal callback As AsyncCallback = Nothing, _
                                    Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      Dim filterItems As New List(Of Lib04.Query.FilterItemDescriptor) From {New Lib04.Query.FilterItemDescriptor( _
                                                                        "NONE.PKEYEXACT", "A", _
                                                                        New Dictionary(Of String, String) From {{"VALUE", pKey}})}
      ' The firm comes from the login identity, so _identity must be set before this overload is
      ' used. listPKey goes into the list-items position of the new descriptor, and table
      ' selectors and conditions stay Nothing.
      Dim queryDescriptor As New Lib04.Query.QueryDescriptor(_identity.Firm, targetContext, filterItems, "A", _
                                                        True, listPKey, Nothing, Nothing, Nothing, False)

      Return BeginDoQuery(queryDescriptor, transactionId, requestToken, callback, asyncState)

    End Function ' BeginDoQuery 

    Public Function BeginDoQuery(ByVal targetContext As String, _
                                 ByVal pKeys() As String, _
                                 ByVal transactionId As String, _
                                 ByVal listPKey As String, _
                                 Optional ByVal requestToken As RequestToken = Nothing, _
                                 Optional ByVal callback As AsyncCallback = Nothing, _
                                 Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      ' Same as the overload above, except that several keys are serialized to XML and filtered
      ' through "NONE.PKEYS" instead of one exact key.
      Dim pKeysXml As String = PatConstants.ContextSpecific.Filter.StaticFilters.PKeysToXml(pKeys)

      Dim filterItems = New List(Of Lib04.Query.FilterItemDescriptor) From { _
                                   New Lib04.Query.FilterItemDescriptor("NONE.PKEYS", "A", _
                                                            New Global.System.Collections.Generic.Dictionary(Of String, String) From {{"VALUE", pKeysXml}})}
      Dim queryDescriptor = New Lib04.Query.QueryDescriptor(_identity.Firm, targetContext, filterItems, "A", _
                                True, listPKey, Nothing, Nothing, Nothing, False)

      Return BeginDoQuery(queryDescriptor, transactionId, requestToken, callback, asyncState)

    End Function ' BeginDoQuery 

    Public Function BeginExecuteActivityOnServer(ByVal execActivityName As String, _
                                                 ByVal parameters As Generic.Dictionary(Of String, Object), _
                                                 Optional ByVal requestToken As RequestToken = Nothing, _
                                                 Optional ByVal callback As AsyncCallback = Nothing, _
                                                 Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      ' The activity name and the parameter dictionary are passed to the command as given, without
      ' any checks here.
      Dim cmd As Command = Command.ExecuteActivityOnServerCommand(Me, execActivityName, parameters, requestToken)
      Return cmd.BeginInvoke(callback, asyncState, Nothing)

    End Function ' BeginExecuteActivityOnServer

    Public Function BeginGenQuery(ByVal action As String, _
                                  ByVal context As String, _
                                  Optional ByVal data As DataSet = Nothing, _
                                  Optional ByVal transactionId As String = Nothing, _
                                  Optional ByVal mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.single, _
                                  Optional ByVal requestToken As RequestToken = Nothing, _
                                  Optional ByVal callback As AsyncCallback = Nothing, _
                                  Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      ' The async result is returned before any work starts. Callers must wait for the callback or
      ' check the result object, because Result is only set once the thread-pool work item has
      ' run.
      Dim asyncResult As New AsyncGenQueryResult(asyncState)

      ThreadPool.QueueUserWorkItem(Sub(state As Object)
                                     Try
                                       ' Runs on a thread-pool thread. An exception never escapes
                                       ' the work item: it is stored in LastException, and Result
                                       ' stays unset in that case.
                                       Dim response As ServerResponse = GenQueryRequest(action, context, data, transactionId, mainRowCardinality, requestToken)
                                       ' workaround for ContentStreamException
                                       asyncResult.Result = response
                                     Catch ex As Exception
                                       asyncResult.LastException = ex
                                     Finally
                                       ' Placed in Finally, so the callback runs exactly once on
                                       ' the pool thread, whether the request succeeded or threw.
                                       If callback IsNot Nothing Then callback.Invoke(asyncResult)
                                     End Try
                                   End Sub)

      Return asyncResult

    End Function ' BeginGenQuery

    Public Function BeginGetAppendix(ByVal context As String, _
                                     ByVal pKey As String, _
                                     Optional ByVal includeAppendixLists As Boolean = False, _
                                     Optional ByVal requestToken As RequestToken = Nothing, _
                                     Optional ByVal callback As AsyncCallback = Nothing, _
                                     Optional ByVal asyncState As Object = Nothing) As IAsyncResult

      ' By default, includeAppendixLists is False, so only the appendix itself is requested and
      ' not its lists.
      Dim cmd As Command = Command.GetAppendixCommand(Me, context, pKey, includeAppendixLists, requestToken)
      Return cmd.BeginInvoke(callback, asyncState, Nothing)

    End Function ' BeginGetAppendix

#End Region ' Properties

  End Class ' Partial Class ThinClient

End Namespace ' Lib02.Communication
