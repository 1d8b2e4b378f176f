' Runs requests and builds server commands for a thin client. A small thread pool keeps a bounded
' set of parked worker threads and starts extra ones on demand, handing each action to a worker
' through that worker's auto-reset event. The extension classes wrap an owning ThinClient: they
' forward document creation to its CreateResourceDocument, build full-text search descriptors,
' cache the G6.TPRP listing fetched once through DoQuery, and read or write check-in fields on a
' main data row. Command's shared factory properties fill a new or caller-supplied DataSet with
' filter, target and server-parameter entries, taking the firm from the client identity, and pair
' it with an action name and context. The AsyncResult types carry a result, an exception and a
' property bag behind IAsyncResult, and create their wait handle only on demand.
Imports System.Collections.Generic
Imports System.Threading
Imports Lib02.OS
Imports Lib04.Common
Imports Lib04.Common.Generic
Imports Lib04.Query
Imports System.IO

Namespace Communication
Partial Public Class ThinClient

  Implements IDisposable

  Partial Private Class ThinSTAClient

    Inherits ThinClient

    Partial Private Class FileActions

      Inherits ThinClient.FileActions(Of ThinSTAClient)

    End Class

    ''' <summary>
    ''' Parks idle workers on a stack, up to the configured count. When no worker is parked,
    ''' RunAsync starts an extra thread rather than queuing, so an action never waits for a busy
    ''' worker.
    ''' </summary>
    Protected Class ThreadPool

      ''' <summary>
      ''' Used only to number the names of extra threads. It is incremented under the stack lock, so
      ''' those names never repeat within one pool.
      ''' </summary>
      Private _additionalThreadCount As Integer
      ''' <summary>
      ''' Caps the number of parked workers, not the number of running threads. A worker that
      ''' finishes while the stack already holds this many exits.
      ''' </summary>
      Private ReadOnly _threadCount As Integer
      ''' <summary>
      ''' Holds idle workers waiting for an action and is also the lock for every push and pop.
      ''' Being LIFO, it reuses the most recently idled worker first.
      ''' </summary>
      Private ReadOnly _threads As Stack(Of WorkerThread)
      ''' <summary>
      ''' One shared delegate for every pool thread; Run gets its worker and pool from the start
      ''' state, not from an instance.
      ''' </summary>
      Private Shared ReadOnly _run As New ParameterizedThreadStart(AddressOf Run)

      ''' <summary>
      ''' Each thread starts with no action, so its first pass through Run parks it on the stack.
      ''' With threadCount 0 nothing ever parks, and every RunAsync starts a thread that exits after
      ''' its action.
      ''' </summary>
      Public Sub New(threadCount As Integer)

        _threads = New Stack(Of WorkerThread)(threadCount)
        _threadCount = threadCount

        ' Initial threads are numbered from 1, while extra threads are numbered from A0.
        For idx As Integer = 1 To threadCount

          Dim newThread As New Thread(_run) With {.IsBackground = True,
                                                  .Priority = ThreadPriority.AboveNormal,
                                                  .Name = "ThinSTAClient_Request" & CStr(idx)}
          ' The thread is started before the constructor returns, so a RunAsync call made right
          ' afterwards may find the stack still empty and start an extra thread.
          newThread.Start(New WorkerThread(Me))

        Next

      End Sub

      ''' <summary>
      ''' Worker loop: run the pending action if there is one; otherwise park on the stack and block
      ''' on the event. It repeats until parking is refused or the worker is woken with no action.
      ''' </summary>
      Private Shared Sub Run(state As Object)

        Dim worker = DirectCast(state, WorkerThread)
        Dim pool = worker.ThreadPool

        ' Example with threadCount 2: both parked workers are busy, so a third RunAsync starts
        ' thread A0. When A0 finishes, it parks only if fewer than 2 workers are on the stack;
        ' otherwise it ends.
        Do

          Dim work As Action = worker.Action

          Try

            ' A worker built by RunAsync already holds its first action and skips parking.
            ' Pool-built workers, and any worker that has just finished an action, arrive here
            ' with Nothing.
            If work Is Nothing Then

              SyncLock pool._threads
                ' The count check and the push share the lock with RunAsync's pop, so the stack
                ' never grows past _threadCount.
                If pool._threads.Count < pool._threadCount Then
                  pool._threads.Push(worker)
                Else
                  Exit Do
                End If
              End SyncLock

              ' Waits outside the lock so that RunAsync can pop this worker. The event is
              ' auto-reset, so a Set that lands before WaitOne is not lost and releases the wait
              ' at once.
              worker.WaitHandle.WaitOne()
              work = worker.Action

              ' RunAsync(Nothing) pops a parked worker and signals it with no action, which ends
              ' that worker's thread here.
              If work Is Nothing Then
                Exit Do
              End If

            End If

            ' Cleared before invoking, so the next pass through the loop sees Nothing and parks
            ' the worker again.
            worker.Action = Nothing
            ' Any exception thrown by the action is caught by the empty Catch and the loop goes
            ' on, so the thread outlives a failing action.
            work.Invoke()

          Catch
          End Try

        Loop

        ' Reached only when the loop ends; the worker's event is released together with its
        ' thread.
        worker.WaitHandle.Dispose()

      End Sub

      ''' <summary>
      ''' Hands the action to a parked worker if one exists, or else starts a new background thread
      ''' for it. The whole choice is made under the stack lock.
      ''' </summary>
      Public Sub RunAsync(action As Action)

        SyncLock _threads

          Dim worker As WorkerThread

          If _threads.Count <> 0 Then

            ' The pop, the handoff and the signal sit in a Finally block, which the runtime does
            ' not interrupt with a thread abort, so a popped worker is not left unsignalled.
            Try
            Finally
              worker = _threads.Pop()
              worker.Action = action
              worker.WaitHandle.Set()
            End Try

          Else

            ' Extra threads get the same background flag and priority as the initial ones, so none
            ' of them keeps the process alive.
            Dim newThread As New Thread(_run) With {.IsBackground = True,
                                                    .Priority = ThreadPriority.AboveNormal,
                                                    .Name = "ThinSTAClient_Request_A" & CStr(_additionalThreadCount)}
            _additionalThreadCount += 1
            ' This worker carries its action from the start, so Run invokes it without parking
            ' first.
            worker = New WorkerThread(Me, action)
            newThread.Start(worker)

          End If

        End SyncLock

      End Sub

      ''' <summary>
      ''' Pairs one pool thread with its pending action and the auto-reset event used to wake it.
      ''' </summary>
      Private Class WorkerThread

        ''' <summary>
        ''' Written by RunAsync before Set and read by Run after WaitOne returns. Run clears it
        ''' before invoking the action.
        ''' </summary>
        Public Action As Action
        Public ReadOnly ThreadPool As ThreadPool
        Public ReadOnly WaitHandle As EventWaitHandle

        Public Sub New(pool As ThreadPool)

          Me.New(pool, Nothing)

        End Sub

        Public Sub New(pool As ThreadPool, work As Action)

          ' Starts unsignalled, so a newly parked worker blocks until RunAsync calls Set.
          WaitHandle = New EventWaitHandle(False, EventResetMode.AutoReset)
          ThreadPool = pool
          Action = work

        End Sub

      End Class

    End Class

  End Class

  ''' <summary>
  ''' Extension members for an owning ThinClient: creating DOVE documents, building full-text
  ''' queries over P6.DOVE, and looking up G6.TPRP rows by table name.
  ''' </summary>
  Public Class TelteRia6Extensions

    Inherits Extensions

    ''' <summary>
    ''' Flags enum; both is the bitwise union of the two single options, value 3.
    ''' </summary>
    <Flags>
    Public Enum enumFullTextSearchOptions
      fileContents = 1
      tableContents = 2
      both = fileContents Or tableContents
    End Enum

    ''' <summary>
    ''' An immutable row from the G6.TPRP listing, keyed in the cache by TableName.
    ''' </summary>
    Public Class TPRPItem

      Public ReadOnly HtmName As String
      Public ReadOnly PKeyRequiresUpperCase As Boolean
      Public ReadOnly TableName As String

      ''' <summary>
      ''' A null tableName becomes an empty string, while an empty htmName becomes Nothing so that
      ''' GetSafeHtmName can fall back.
      ''' </summary>
      Public Sub New(tableName As String, htmName As String, pKeyRequiresUpperCase As Boolean)
        Me.TableName = If(tableName, String.Empty)
        Me.HtmName = (If(String.IsNullOrEmpty(htmName),
                         Nothing, htmName))
        Me.PKeyRequiresUpperCase = pKeyRequiresUpperCase
      End Sub

      ''' <summary>
      ''' Returns HtmName when it is set, else TableName. The result is never Nothing, because the
      ''' constructor never leaves TableName as Nothing.
      ''' </summary>
      Public Function GetSafeHtmName() As String

        Return If(Me.HtmName, Me.TableName)

      End Function

    End Class

    ''' <summary>
    ''' Filled on the first GetTPRP call whose query succeeds and returns a LISTING table. While it
    ''' stays Nothing, every call queries the server again.
    ''' </summary>
    Private _getTPRPResults As Dictionary(Of String, TPRPItem)

    Public Sub New(owner As ThinClient)

      MyBase.New(owner)

    End Sub

    ''' <summary>
    ''' Wraps appendData with a step that writes processingCode, then forwards everything to the
    ''' owner's CreateResourceDocument for the P6.DOVE context.
    ''' </summary>
    Public Function CreateDoveDocument(fileStream As Stream,
                                       path As String,
                                       usePatternSelector As Boolean,
                                       Optional pKey As String = "",
                                       Optional appendData As Action(Of System.Data.DataSet) = Nothing,
                                       Optional templateSelector As Func(Of System.Data.DataTable, String) = Nothing,
                                       Optional processingCode As String = "",
                                       Optional dataReferences() As Lib04.Common.DataReference = Nothing) As ServerResponse

      ' The wrapper always writes processingCode, including the default empty string, into the
      ' first DOVE row before the caller's appendData runs. If the DOVE table or its first row is
      ' missing, the processing code is skipped, but appendData is still called and its errors
      ' reach the caller.
      Dim _appendData = Sub(ds As System.Data.DataSet)
                          Try
                            Dim dt = ds.Tables("DOVE")
                            Dim row = dt.Rows(0)

                            row.Item("PROCESSINGCODE") = processingCode
                          Catch
                          End Try
                          If appendData IsNot Nothing Then appendData(ds)
                        End Sub

      ' The pattern-selector overload receives no templateSelector, so a selector passed together
      ' with usePatternSelector True is not forwarded.
      If usePatternSelector Then
        Return _owner.CreateResourceDocument("P6.DOVE", pKey, fileStream, path, _appendData, dataReferences)
      Else
        Return _owner.CreateResourceDocument("P6.DOVE", pKey, fileStream, path, _appendData, templateSelector, dataReferences)
      End If

    End Function

    ''' <summary>
    ''' Opens the file at path read-only and forwards to the stream overload with the same path.
    ''' </summary>
    Public Function CreateDoveDocument(path As String,
                                       usePatternSelector As Boolean,
                                       Optional pKey As String = "",
                                       Optional appendData As Action(Of System.Data.DataSet) = Nothing,
                                       Optional templateSelector As Func(Of System.Data.DataTable, String) = Nothing,
                                       Optional processingCode As String = "",
                                       Optional dataReferences() As Lib04.Common.DataReference = Nothing) As ServerResponse

      ' The stream is closed as soon as the inner call returns, so the owner must finish reading
      ' it during that call.
      Using fs As Stream = New FileStream(path, FileMode.Open, FileAccess.Read)
        Return CreateDoveDocument(fs, path, usePatternSelector, pKey, appendData, templateSelector, processingCode, dataReferences)
      End Using

    End Function

    ''' <summary>
    ''' Builds a descriptor for P6.DOVE with a single filter aliased A whose VALUE is the search
    ''' string. No list columns are set.
    ''' </summary>
    Public Function GenerateFullTextSearchRequest(searchString As String,
                                                  Optional searchOptions As enumFullTextSearchOptions = enumFullTextSearchOptions.both) As QueryDescriptor

      Dim searchMethod As String
      Dim listItems As List(Of ListItemDescriptor) = Nothing

      ' Only fileContents selects the file search. tableContents, both and any other value all
      ' fall to NONE.SEARCH.
      Select Case searchOptions
        Case enumFullTextSearchOptions.fileContents
          searchMethod = "NONE.SEARCH_FILES"
        Case enumFullTextSearchOptions.tableContents
          searchMethod = "NONE.SEARCH"
        Case Else
          searchMethod = "NONE.SEARCH"
      End Select

      Dim filterItems As New List(Of FilterItemDescriptor) From {
         New FilterItemDescriptor(searchMethod, "A", New Dictionary(Of String, String) From {
                                                     {"VALUE", searchString}})}

      ' The descriptor is built for the identity's firm and is only returned, not sent.
      Return New QueryDescriptor(_owner._identity.Firm, "P6.DOVE", filterItems, Nothing, True,
                                 listItems, "{T:P6.DOVE}", Nothing, Nothing, False)

    End Function

    ''' <summary>
    ''' Returns the cached entry for tableName, compared case-insensitively; a null tableName is
    ''' looked up as the empty string. Returns Nothing when there is no match or the listing could
    ''' not be loaded.
    ''' </summary>
    Public Function GetTPRP(tableName As String) As TPRPItem

      Dim result As TPRPItem = Nothing

      ' The XML fragment names one field per list column; for PKEY it reads
      ' <main><Item><Identifier>FieldName</Identifier><Value>PKEY</Value></Item></main>. The root
      ' is never attached to the document, and only its OuterXml text is used.
      Dim xdoc = New Xml.XmlDocument()
      Dim xroot = xdoc.CreateElement("main")
      Dim xtag = xroot.AppendChild(xdoc.CreateElement("Item"))
      Dim xtagId = xtag.AppendChild(xdoc.CreateElement("Identifier"))
      Dim xtagValue = xtag.AppendChild(xdoc.CreateElement("Value"))

      xtagId.InnerText = "FieldName"

      ' The whole table is loaded once and shared by all later lookups on this instance. It is
      ' never refreshed.
      If _getTPRPResults Is Nothing Then

        Dim filterItems As New List(Of FilterItemDescriptor) From {
           New FilterItemDescriptor("NONE.MAXROWCOUNT", "A", New Dictionary(Of String, String) From {
                                                                     {"VALUE", "0"}})}

        Dim listItems As New List(Of ListItemDescriptor)

        ' The same Value node is reused for every field, so OuterXml must be read inside the loop
        ' before the next field name overwrites it.
        For Each fieldname In {"PKEY", "LCASEPKEY", "HTMNAME"}
          xtagValue.InnerText = fieldname
          listItems.Add(New ListItemDescriptor("37a72c2f1bbe45eca9668ebc86bac52b", xroot.OuterXml, fieldname))
        Next

        Dim q As New QueryDescriptor(_owner._identity.Firm,
                                     "G6.TPRP",
                                     filterItems,
                                     Nothing,
                                     False,
                                     listItems,
                                     "{T:G6.TPRP}",
                                     Nothing,
                                     Nothing,
                                     False)
        ' Sent with no request token and no transaction, so it runs as a plain DoQuery.
        Dim sr = _owner.DoQuery(q, CType(Nothing, RequestToken))
        If sr.ServerErrorCode = PatConstants.enumReturnCode.OK Then
          Dim ds = sr.GetFirstDataOf("PS.LIST")
          Dim dt = If(ds Is Nothing, Nothing, ds.Tables("LISTING"))
          If dt IsNot Nothing Then
            _getTPRPResults = New Dictionary(Of String, TPRPItem)(StringComparer.InvariantCultureIgnoreCase)
            For Each dr As System.Data.DataRow In dt.Rows
              ' PKeyRequiresUpperCase is True exactly when the LCASEPKEY value, with 0 passed as
              ' the fallback, converts to 0. For example, a row with LCASEPKEY 1 yields False.
              Dim resultItem = New TPRPItem(tableName:=CStr(Lib04.Common.CommonFunctions.CommonFunctions.NVL(dr, "PKEY", Nothing)),
                                            htmName:=CStr(Lib04.Common.CommonFunctions.CommonFunctions.NVL(dr, "HTMNAME", Nothing)),
                                            pKeyRequiresUpperCase:=(CInt(Lib04.Common.CommonFunctions.CommonFunctions.NVL(dr, "LCASEPKEY", 0)) = 0))
              ' Uses assignment rather than Add, so a later row with the same PKEY (ignoring case)
              ' replaces an earlier one instead of throwing.
              _getTPRPResults(resultItem.TableName) = resultItem
            Next
          End If
        End If

      End If

      ' TryGetValue is attempted only once the cache exists.
      Return If(_getTPRPResults IsNot Nothing AndAlso _getTPRPResults.TryGetValue(If(tableName, String.Empty), result), result, Nothing)

    End Function

  End Class

  ''' <summary>
  ''' Forwards check-in fields on a resource-document main row to the runtime table helpers; the
  ''' class holds no state of its own.
  ''' </summary>
  Public Class ResourceDocumentExtensions

    Inherits Extensions

    Public Sub New(owner As ThinClient)

      MyBase.New(owner)

    End Sub

    ''' <summary>
    ''' ignoreDefault is passed through unchanged to the helper.
    ''' </summary>
    Public ReadOnly Property CheckinComment(mainRow As System.Data.DataRow, Optional ignoreDefault As Boolean = False) As String

      Get
        Return PatConstants.RuntimeTables.TabResourceDocument.CheckinComment(mainRow, ignoreDefault)
      End Get

    End Property

    Public WriteOnly Property CheckinComment(mainRow As System.Data.DataRow) As String

      Set(value As String)
        PatConstants.RuntimeTables.TabResourceDocument.CheckinComment(mainRow) = value
      End Set

    End Property

    ''' <summary>
    ''' Declared Default alongside the read-only overload below, so the major-version flag is
    ''' reached by indexing the extensions object with a row.
    ''' </summary>
    Default Public WriteOnly Property CheckInAsMajorVersion(mainRow As System.Data.DataRow) As Boolean

      Set(value As Boolean)
        PatConstants.RuntimeTables.TabResourceDocument.CheckInAsMajorVersion(mainRow) = value
      End Set

    End Property

    Default Public ReadOnly Property CheckInAsMajorVersion(mainRow As System.Data.DataRow,
                                                           Optional ignoreDefault As Boolean = False) As Boolean

      Get
        Return PatConstants.RuntimeTables.TabResourceDocument.CheckInAsMajorVersion(mainRow, ignoreDefault)
      End Get

    End Property

    ''' <summary>
    ''' The working-copy value on the row is read and written through the same helper.
    ''' </summary>
    Public Property PrivateWorkingCopy(mainRow As System.Data.DataRow) As Integer

      Get
        Return PatConstants.RuntimeTables.TabResourceDocument.PrivateWorkingCopy(mainRow)
      End Get

      Set(value As Integer)
        PatConstants.RuntimeTables.TabResourceDocument.PrivateWorkingCopy(mainRow) = value
      End Set

    End Property

  End Class

  Partial Private Class Command

    Private _action As String
    Private _client As ThinClient
    Private _context As String
    Private _data As System.Data.DataSet
    ''' <summary>
    ''' Set only by the constructor that takes it. Commands built through the shorter constructor
    ''' keep the enum's default value.
    ''' </summary>
    Private _mainRowCardinality As ServerResponse.enumCardinality
    Private _transactionId As String
    Private _requestToken As RequestToken
    Private _synchronousInvocationRequired As Boolean = False

    ''' <summary>
    ''' Stores the request parts as given; the DataSet is kept by reference.
    ''' </summary>
    Private Sub New(client As ThinClient,
                    action As String,
                    context As String,
                    data As System.Data.DataSet,
                    transactionId As String,
                    requestToken As RequestToken)

      MyBase.New()

      _client = client
      _action = action
      _context = context
      _data = data
      _transactionId = transactionId
      _requestToken = requestToken

    End Sub

    ''' <summary>
    ''' Used by the document create and read commands, which also state how many main rows they
    ''' expect.
    ''' </summary>
    Private Sub New(client As ThinClient,
                    action As String,
                    context As String,
                    data As System.Data.DataSet,
                    transactionId As String,
                    mainRowCardinality As ServerResponse.enumCardinality,
                    requestToken As RequestToken)

      Me.New(client,
             action,
             context,
             data,
             transactionId,
             requestToken)

      _mainRowCardinality = mainRowCardinality

    End Sub

    ''' <summary>
    ''' Builds a CancelUpdate request that targets one record by exact PKEY under filter alias A, in
    ''' the given context and the client's firm.
    ''' </summary>
    Public Shared ReadOnly Property CancelUpdateCommand(client As ThinClient,
                                                        context As String,
                                                        pKey As String,
                                                        transactionId As String,
                                                        Optional requestToken As RequestToken = Nothing) As Command

      Get

        Dim serverData As New System.Data.DataSet

        DataFacadeRequest.AddFilterInfo(serverData, "NONE.PKEYEXACT", "A", pKey, True)
        DataFacade.AddTargetInfo(serverData, client._identity.Firm, context)

        Return New Command(client, "CancelUpdate", context, serverData, transactionId, requestToken)

      End Get

    End Property

    ''' <summary>
    ''' No target info or filter is added. The old and new keys travel only as server parameters,
    ''' with context NONE and no transaction.
    ''' </summary>
    Public Shared ReadOnly Property ChangeUZCommand(thinClient As ThinClient,
                                                    oldUZ As String,
                                                    newUZ As String,
                                                    Optional requestToken As RequestToken = Nothing) As Command

      Get

        Dim serverData As New System.Data.DataSet

        DataFacadeRequest.AddServerParam(serverData, "targetpkey", GetType(String), oldUZ)
        DataFacadeRequest.AddServerParam(serverData, "newpkey", GetType(String), newUZ)

        Return New Command(thinClient, "ChangeUZ", "NONE", serverData, Nothing, requestToken)

      End Get

    End Property

    ''' <summary>
    ''' Builds a CopyIntoFirm request: target info for the source firm and context, the key filters,
    ''' and the copy target's firm, user, password and overwrite flag.
    ''' </summary>
    Public Shared ReadOnly Property CopyIntoFirmCommand(client As ThinClient,
                                                        context As String,
                                                        pKeys() As String,
                                                        overwrite As Boolean,
                                                        targetFirm As String,
                                                        targetUser As String,
                                                        password As String,
                                                        transactionId As String,
                                                        embeddedTransaction As Boolean,
                                                        Optional requestToken As RequestToken = Nothing) As Command

      Get

        Dim serverData As New System.Data.DataSet

        DataFacade.AddTargetInfo(serverData, client._identity.Firm, context)

        ' Adds one exact-PKEY filter per key, aliased A0, A1 and so on; for pKeys {"X","Y"} the
        ' aliases are A0 and A1. With pKeys Nothing, no filter is added.
        If pKeys IsNot Nothing Then

          For idx As Integer = 0 To pKeys.Length - 1

            DataFacadeRequest.AddFilterInfo(serverData, "NONE.PKEYEXACT", "A" & CStr(idx), pKeys(idx), True)

          Next

        End If

        DataFacade.AddCopyIntoFirmInfo(serverData, targetFirm, targetUser, password, overwrite)

        ' embeddedTrans is written only when True; False leaves the parameter absent rather than
        ' set to False.
        If embeddedTransaction Then DataFacadeRequest.AddServerParam(serverData, "embeddedTrans", GetType(Boolean), True)

        Return New Command(client, "CopyIntoFirm", context, serverData, transactionId, requestToken)

      End Get

    End Property

    ''' <summary>
    ''' Unlike most of the factories, this one writes into the caller's DataSet and adds no target
    ''' info of its own.
    ''' </summary>
    Public Shared ReadOnly Property CreateDocumentCommand(client As ThinClient,
                                                          context As String,
                                                          pKey As String,
                                                          data As System.Data.DataSet,
                                                          transactionId As String,
                                                          serverParameters As ServerParameterCollection,
                                                          mainTableName As String,
                                                          mainRowCardinality As ServerResponse.enumCardinality,
                                                          requestToken As RequestToken) As Command

      Get

        If serverParameters IsNot Nothing Then

          serverParameters.AppendServerParameters(data, mainTableName)

        End If

        ' The exact-PKEY filter is added only for a non-empty key; otherwise no key filter is
        ' sent.
        If Not String.IsNullOrEmpty(pKey) Then

          DataFacadeRequest.AddFilterInfo(data, "NONE.PKEYEXACT", "A", pKey, True)

        End If

        Return New Command(client,
                           "RequestInsert",
                           context,
                           data,
                           transactionId,
                           mainRowCardinality,
                           requestToken)

      End Get

    End Property

    ''' <summary>
    ''' pKeys must not be Nothing, because its Length is read directly. Nothing entries are sent as
    ''' empty strings.
    ''' </summary>
    Public Shared ReadOnly Property DeleteDocumentsCommand(client As ThinClient,
                                                           context As String,
                                                           pKeys() As String,
                                                           transactionId As String,
                                                           embeddedTransaction As Boolean,
                                                           requestToken As RequestToken) As Command

      Get

        Dim serverData As New System.Data.DataSet

        DataFacade.AddTargetInfo(serverData, client._identity.Firm, context)

        For idx As Integer = 0 To pKeys.Length - 1

          ' Each filter alias comes from GetSafeSymbolName for that index.
          DataFacadeRequest.AddFilterInfo(serverData, "NONE.PKEYEXACT", CommonFunctions.GetSafeSymbolName(idx, ""), If(pKeys(idx), String.Empty), True)

        Next

        If embeddedTransaction Then DataFacadeRequest.AddServerParam(serverData, "embeddedTrans", GetType(Boolean), True)

        Return New Command(client, "RequestDelete", context, serverData, transactionId, requestToken)

      End Get

    End Property

    ''' <summary>
    ''' Adds target info into the caller's DataSet itself, and attaches no transaction.
    ''' </summary>
    Public Shared ReadOnly Property DoQueryCommand(client As ThinClient, targetContext As String, data As System.Data.DataSet, requestToken As RequestToken) As Command

      Get

        DataFacade.AddTargetInfo(data, client._identity.Firm, targetContext)

        Return New Command(client, "DoQuery", targetContext, data, Nothing, requestToken)

      End Get

    End Property

    ''' <summary>
    ''' Turns a descriptor into a request. Without a transaction it becomes a DoQuery in the
    ''' descriptor's context; with one it becomes GetRecordForUpdate against PS.LIST.
    ''' </summary>
    Public Shared ReadOnly Property DoQueryCommand(client As ThinClient,
                                                   queryDescriptor As QueryDescriptor,
                                                   transactionId As String,
                                                   countOnly As Boolean,
                                                   requestToken As RequestToken) As Command

      Get

        Dim serverData As New System.Data.DataSet
        Dim targetContext As String = queryDescriptor.Context
        Dim filterTable = DataFacadeRequest.AddFilterInfo(serverData, queryDescriptor)

        ' The countOnly mark sits on the filter table, so it is sent in both branches below.
        If countOnly Then

          filterTable.ExtendedProperties("countOnly") = True

        End If

        DataFacade.AddTargetInfo(serverData, client._identity.Firm, targetContext)

        If String.IsNullOrEmpty(transactionId) Then

          Return New Command(client, "DoQuery", targetContext, serverData, Nothing, requestToken)

        Else

          If requestToken IsNot Nothing Then

            '--- don't abort lookups and list updates
            requestToken.SuppressAbort()

          End If

          ' The transaction and firm are carried on the filter table's extended properties, in
          ' addition to the transactionId stored on the command.
          filterTable.ExtendedProperties("TransId") = transactionId
          filterTable.ExtendedProperties("Firm") = client._identity.Firm

          ' Both flags are sent as server parameters, unlike the TransId and Firm marks above.
          DataFacadeRequest.AddServerParam(serverData, "forUpdate", GetType(Boolean), True)
          DataFacadeRequest.AddServerParam(serverData, "hidden", GetType(Boolean), True)

          Return New Command(client, "GetRecordForUpdate", "PS.LIST", serverData, transactionId, requestToken)

        End If

      End Get

    End Property

    ''' <summary>
    ''' Builds an ExecWorkflow request for PS.EXECWOFL. The activity name, and the parameter
    ''' dictionary flattened to one string, are sent as server parameters.
    ''' </summary>
    Public Shared ReadOnly Property ExecuteActivityOnServerCommand(client As ThinClient,
                                                                   execActivityName As String,
                                                                   parameters As Dictionary(Of String, Object),
                                                                   requestToken As RequestToken) As Command

      Get

        Dim serverData As New System.Data.DataSet

        DataFacadeRequest.AddServerParam(serverData, "execActivityName", GetType(String), execActivityName)
        DataFacadeRequest.AddServerParam(serverData, "execActivityParams", GetType(String), Lib04.Common.CommonFunctions.CommonFunctions.DictionaryToString(parameters))
        DataFacade.AddTargetInfo(serverData, client._identity.Firm, "PS.EXECWOFL")

        Return New Command(client, "ExecWorkflow", "PS.EXECWOFL", serverData, Nothing, requestToken)

      End Get

    End Property

    ''' <summary>
    ''' Addresses the record through doc info for its primary content with index 0, unlike the
    ''' filter-based factories. The appendix-lists flag is sent only when True.
    ''' </summary>
    Public Shared ReadOnly Property GetAppendixCommand(client As ThinClient,
                                                       context As String,
                                                       pKey As String,
                                                       includeAppendixLists As Boolean,
                                                       requestToken As RequestToken) As Command

      Get

        Dim serverData As New System.Data.DataSet
        DataFacade.AddDocInfo(PatConstants.enumDocInfoType.PrimaryContent, serverData, client._identity.Firm, context, pKey, 0)

        If includeAppendixLists Then

          DataFacadeRequest.AddServerParam(serverData, "includeappendixlists", GetType(Boolean), True)

        End If

        Return New Command(client, "getAppendix", context, serverData, Nothing, requestToken)

      End Get

    End Property

    ''' <summary>
    ''' Reads one record by exact PKEY. A transaction switches the action to the for-update variant
    ''' and suppresses aborts on the token.
    ''' </summary>
    Public Shared ReadOnly Property GetDocumentCommand(client As ThinClient,
                                                       context As String,
                                                       pKey As String,
                                                       transactionId As String,
                                                       serverParameters As ServerParameterCollection,
                                                       mainRowCardinality As ServerResponse.enumCardinality,
                                                       requestToken As RequestToken) As Command

      Get

        Dim serverData As New System.Data.DataSet

        ' Checked before anything else is added, so both Nothing and an empty string throw
        ' ArgumentException.
        If String.IsNullOrEmpty(pKey) Then

          Throw New ArgumentException("Requested PKey MUST NOT be null.", NameOf(pKey))

        End If

        Dim action As String

        If String.IsNullOrEmpty(transactionId) Then

          action = "GetTargetRecord"

        Else

          action = "GetTargetRecordForUpdate"

          If requestToken IsNot Nothing Then

            requestToken.SuppressAbort()

          End If

        End If

        DataFacadeRequest.AddFilterInfo(serverData, "NONE.PKEYEXACT", "A", pKey, True)
        DataFacade.AddTargetInfo(serverData, client._identity.Firm, context)

        If serverParameters IsNot Nothing Then

          ' Passes Nothing as the main table name, unlike CreateDocumentCommand, which passes its
          ' mainTableName.
          serverParameters.AppendServerParameters(serverData, Nothing)

        End If

        Return New Command(client,
                           action,
                           context,
                           serverData,
                           transactionId,
                           mainRowCardinality,
                           requestToken)

      End Get

    End Property

  End Class

  ''' <summary>
  ''' Fixes the result type of AsyncResult to ServerResponse; the constructors only forward their
  ''' arguments.
  ''' </summary>
  Private Class AsyncGenQueryResult

    Inherits AsyncResult(Of ServerResponse)

    Public Sub New(asyncState As Object)

      Me.New(asyncState, False, _emptyProperties)

    End Sub

    Public Sub New(asyncState As Object, completedSynchronously As Boolean)

      Me.New(asyncState, completedSynchronously, _emptyProperties)

    End Sub

    Public Sub New(asyncState As Object, completedSynchronously As Boolean, properties As Dictionary(Of String, Object))

      MyBase.New(asyncState, completedSynchronously, properties)

    End Sub

  End Class

  ''' <summary>
  ''' Same as AsyncGenQueryResult, but for a ContentStream result.
  ''' </summary>
  Private Class AsyncGenContentStreamResult

    Inherits AsyncResult(Of Communication.IO.ContentStream)

    Public Sub New(asyncState As Object)

      Me.New(asyncState, False, _emptyProperties)

    End Sub

    Public Sub New(asyncState As Object, completedSynchronously As Boolean)

      Me.New(asyncState, completedSynchronously, _emptyProperties)

    End Sub

    Public Sub New(asyncState As Object, completedSynchronously As Boolean, properties As Dictionary(Of String, Object))

      MyBase.New(asyncState, completedSynchronously, properties)

    End Sub

  End Class

  ''' <summary>
  ''' IAsyncResult holder whose completion state is derived from Result and whose wait handle is
  ''' created lazily.
  ''' </summary>
  Private Class AsyncResult(Of TResult)

    Implements System.IAsyncResult

    Private _asyncState As Object
    Private _asyncWaitHandle As Threading.EventWaitHandle
    Private _completedSynchronously As Boolean
    Public LastException As Global.System.Exception = Nothing
    Private _properties As Dictionary(Of String, Object)
    ''' <summary>
    ''' One shared empty dictionary, used by every instance that has no properties of its own,
    ''' including after SetProperties(Nothing).
    ''' </summary>
    Protected Shared _emptyProperties As New Dictionary(Of String, Object)
    ''' <summary>
    ''' Starts as Nothing, so IsCompleted stays False until a value is assigned.
    ''' </summary>
    Public Result As Lib04.Common.Generic.Nullable(Of TResult) = Nothing

    Public Sub New(asyncState As Object)

      Me.New(asyncState, False, _emptyProperties)

    End Sub

    Public Sub New(asyncState As Object, completedSynchronously As Boolean)

      Me.New(asyncState, completedSynchronously, _emptyProperties)

    End Sub

    Public Sub New(asyncState As Object, completedSynchronously As Boolean, properties As Dictionary(Of String, Object))

      MyBase.New()

      _asyncState = asyncState
      _completedSynchronously = completedSynchronously
      ' A Nothing dictionary falls back to the shared empty one, so _properties is never Nothing
      ' and GetProperty needs no null check.
      _properties = If(properties,
                       _emptyProperties)

    End Sub

    Public ReadOnly Property AsyncState As Object Implements IAsyncResult.AsyncState
      Get
        Return _asyncState
      End Get
    End Property

    ''' <summary>
    ''' The interface getter creates the handle if it does not exist yet.
    ''' </summary>
    Public ReadOnly Property AsyncWaitHandle As WaitHandle Implements IAsyncResult.AsyncWaitHandle
      Get
        Return AsyncWaitHandle(True)
      End Get
    End Property

    ''' <summary>
    ''' With ensureHandle False the getter never creates a handle, and returns Nothing until one has
    ''' been created. The handle is manual-reset, so once set it stays set for every waiter.
    ''' </summary>
    Public ReadOnly Property AsyncWaitHandle(ensureHandle As Boolean) As EventWaitHandle
      Get
        If _asyncWaitHandle Is Nothing AndAlso ensureHandle Then

          _asyncWaitHandle = New EventWaitHandle(False, EventResetMode.ManualReset)

        End If

        Return _asyncWaitHandle
      End Get
    End Property

    Public ReadOnly Property CompletedSynchronously As Boolean Implements IAsyncResult.CompletedSynchronously
      Get
        Return _completedSynchronously
      End Get
    End Property

    ''' <summary>
    ''' A Nothing name or a missing key returns defaultValue. A key that is present with a Nothing
    ''' value returns Nothing.
    ''' </summary>
    Public Function GetProperty(propertyName As String, defaultValue As Object) As Object

      Return If((propertyName IsNot Nothing AndAlso _properties.ContainsKey(propertyName)),
               _properties(propertyName), defaultValue)

    End Function

    Public Function GetProperty(Of TProperty)(propertyName As String, defaultValue As TProperty) As TProperty

      Dim pvalue As Object = GetProperty(propertyName, CObj(defaultValue))

      ' A stored value of another type yields defaultValue; for example, a stored "5" read with
      ' GetProperty(Of Integer)("n", 7) returns 7. A stored Nothing converts to the type's
      ' default, which is 0 for Integer.
      Return If((pvalue Is Nothing OrElse TypeOf pvalue Is TProperty),
                CType(pvalue, TProperty),
                defaultValue)

    End Function

    ''' <summary>
    ''' Computed from Result on every call; there is no separate completion flag.
    ''' </summary>
    Public ReadOnly Property IsCompleted As Boolean Implements IAsyncResult.IsCompleted
      Get
        Return Result IsNot Nothing AndAlso Not Result.IsNull
      End Get
    End Property

    ''' <summary>
    ''' Replaces the whole property bag; passing Nothing restores the shared empty dictionary.
    ''' </summary>
    Public Sub SetProperties(properties As Dictionary(Of String, Object))

      _properties = If(properties,
                       _emptyProperties)

    End Sub


  End Class


End Class
End Namespace
