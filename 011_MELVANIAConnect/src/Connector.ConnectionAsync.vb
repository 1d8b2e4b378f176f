' Wraps a server connection for list queries, search results, connection lifetime and
' transactions. The reference-list functions tag a request DataSet with a list key built from a
' context string and pass it to GetAllItems. The search helpers turn a DataRow, including its
' child rows, into named extended properties on an ISearchResult. RequestCancellationToken links a
' CancellationToken to a ThinClient.RequestToken so that cancelling aborts the request.
' ConnectAsync and DisconnectAsync keep the shared _connection field and the state callbacks in
' step, and the transaction functions move their synchronous counterparts onto the thread pool.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports MELVANIA.Connect.Searching
Imports MELVANIA.Core
Imports MELVANIA.Data
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.IO.Interfaces
Imports MELVANIA.Threading
Imports Lib02
Imports Lib02.Communication

Partial Public Class Connector
    Implements IDisposable
    Implements IConnector
    Implements INotifyPropertyChanged

#Region "Referenzliste"
    ''' <summary>
    ''' Referenzliste
    ''' </summary>
    ''' <param name="context">Liste bzw. Kontext der referenzliste</param>
    ''' <param name="request">Anfrage für Referenzliste</param>
    ''' <returns>Angeforderte Referenzliste</returns>
    Protected Function GetReferencedItems(context As String, request As DataSet) As DataSet
        ' The core step only tags the request, so the same DataSet and context are then passed on
        ' to GetAllItems.
        Return GetAllItems(context, GetReferencedItemsCore(context, request))
    End Function

    Private Function GetReferencedItemsCore(context As String, requestDataSet As DataSet) As DataSet
        Dim requestFilterTable = requestDataSet.Tables("FILTER")

        If requestFilterTable Is Nothing Then
            requestFilterTable = PatConstants.TableFactory.CreateTable("FILTER")
        End If

        ' The list key is "OLAI001" followed by the context; for "P6.DOVE" it becomes
        ' "OLAI001P6.DOVE".
        requestFilterTable.ExtendedProperties.Add("ListKey", "OLAI001" & context)
        Return requestDataSet
    End Function

    ''' <summary>
    ''' Dove-Einträge eines Vorgangs (Korrespondenzen)
    ''' </summary>
    ''' <param name="id">ID des Vorgangs</param>
    Public Function GetDoveItemsByCase(id As String) As DataSet
        Dim context As String = "P6.DOVE"

        Dim ds As New DataSet
        ' The filter is added to a new empty DataSet, and the DataSet of the returned request is
        ' what gets sent. The case ID is matched through the P6_DOVEUZ_EXACT filter.
        Return GetReferencedItems(context, DataFacadeRequest.AddFilterInfo(ds, "P6_DOVEUZ_EXACT", "A", id, True).DataSet)
    End Function

    ''' <summary>
    ''' Dove-Einträge einer Person
    ''' </summary>
    ''' <param name="id">ID der Person</param>
    Public Function GetDoveItemsByPerson(id As String) As DataSet
        Dim context As String = "P6.DOVE"

        Dim ds As New DataSet
        ' This is the same query as for a case, except that the person ID is matched through
        ' P6_DOVEADRS_EXACT.
        Return GetReferencedItems(context, DataFacadeRequest.AddFilterInfo(ds, "P6_DOVEADRS_EXACT", "A", id, True).DataSet)
    End Function
#End Region

#Region "Suche"

#Region "Konstanten"
    ''' <summary>
    ''' These are the keys for extended properties on DataColumn and DataTable objects that carry
    ''' the property name, the display header and the table label.
    ''' </summary>
    Private Const ExtendedProperty_Function = "ColFunction"
    Private Const ExtendedProperty_HeaderCaption = "HeaderCaption"
    Private Const ExtendedProperty_Bezeichnung = "Bezeichnung"
#End Region

    Private Function IsSearchResponseValid(response As ServerResponse) As Boolean
        ' The comparison is lifted through the null-conditional, so a missing response yields
        ' Nothing and the If turns that into False.
        Return If(response?.ServerErrorCode = PatConstants.enumReturnCode.NoError, False)
    End Function

    Private Sub SearchFillExtendedProperties(searchResult As ISearchResult, row As DataRow, excludedDataColums As DataColumn())
        For Each column In GetVisibleDataColumns(row, excludedDataColums)
            ' The column's ColFunction property gives the result property name, falling back to
            ' the column name. A column "NAME" without ColFunction is added as "NAME".
            Dim propName = CStr(If(column.ExtendedProperties(ExtendedProperty_Function), column.ColumnName))
            Dim value = row.TryGetValue(column, Nothing)
            Dim headerCaption = CStr(column.ExtendedProperties(ExtendedProperty_HeaderCaption))
            ' An empty or missing HeaderCaption falls back to the column name, so every property
            ' has a header.
            Dim header = If(String.IsNullOrEmpty(headerCaption), column.ColumnName, headerCaption)
            searchResult.ExtendedProperties.Add(propName, value, header)
        Next
    End Sub

    Private Function GetVisibleDataColumns(row As DataRow, excludedDataColums As DataColumn()) As IEnumerable(Of DataColumn)
        ' Columns keep their table order, and excluded columns are matched by reference against
        ' the given array.
        Return From col In row.Table.Columns.Cast(Of DataColumn)() Where Not excludedDataColums.Contains(col)
    End Function

    Private Sub SearchExtractSubListings(searchResult As ISearchResult, row As DataRow)
        ' Each child relation of the row's table becomes one nested property collection, named
        ' after the relation.
        Dim parentRelations = row.Table.ChildRelations
        For Each parentRelation As DataRelation In parentRelations
            Dim childTable = parentRelation.ChildTable
            Dim idCol = childTable.GetIdColumnFromSubTableByColumnFunction()
            Dim valueCol = childTable.GetValueColumnByColumnFunction()
            Dim epcItem = New ExtendedSearchResultPropertyCollection

            Dim singleRows = row.GetChildRows(parentRelation)
            For Each singleRow In singleRows
                ' Each child row adds one entry, keyed by the child table's ID column, with the
                ' value column as its value.
                epcItem.Add(singleRow.TryGetStringValue(idCol), singleRow.TryGetStringValue(valueCol))
            Next

            ' A non-zero Count converts to True, so relations without child rows for this row add
            ' nothing.
            If epcItem.Count Then
                epcItem.Header = CStr(childTable.ExtendedProperties(ExtendedProperty_Bezeichnung))
                searchResult.ExtendedProperties.Add(parentRelation.RelationName, epcItem, epcItem.Header)
            End If
        Next
    End Sub
#End Region

#Region "RequestCancellationToken"
    ''' <summary>
    ''' Klasse, die ein RequestCancellationToken enthält. Wird durch das Framework 
    ''' per cancellationToken.Register angemeldet und ruft Abort auf.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class RequestCancellationToken
        Implements IDisposable

#Region "IDisposable Support"
        Private disposedValue As Boolean ' So ermitteln Sie überflüssige Aufrufe

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' The registration is disposed only on explicit disposal, but the request token is
            ' dropped either way. Once disposedValue is set, repeated calls do nothing.
            If Not Me.disposedValue Then
                If disposing Then
                    Disposable.DisposeAndReset(CancellationRequestRegistration)
                End If

                _requestToken = Nothing
            End If
            Me.disposedValue = True
        End Sub

        ' Dieser Code wird von Visual Basic hinzugefügt, um das Dispose-Muster richtig zu implementieren.
        Public Sub Dispose() Implements IDisposable.Dispose
            Me.Dispose(True)
        End Sub
#End Region

#Region "Operatorüberladung"
        ' Operatoroverload, um Zugriff auf ThinClient.RequestToken zu erhalten
        Public Shared Widening Operator CType(value As RequestCancellationToken) As ThinClient.RequestToken
            ' This conversion lets an instance be passed wherever a ThinClient.RequestToken is
            ' expected.
            Return value.RequestToken
        End Operator
#End Region

#Region "Konstruktor"
        Friend Sub New(requestToken As ThinClient.RequestToken, ct As CancellationToken)
            If requestToken Is Nothing Then
                Throw New ArgumentNullException(NameOf(requestToken))
            End If

            ' An already cancelled token throws here, before the request token is stored or
            ' registered.
            ct.ThrowIfCancellationRequested()
            _requestToken = requestToken
            ' The callback is registered only when the request can be aborted and the token can
            ' ever be cancelled. Otherwise cancelling has no effect on the request.
            If _requestToken.SupportsAbort AndAlso ct.CanBeCanceled Then
                Me.CancellationRequestRegistration = ct.Register(AddressOf OnCancellationRequested)
            End If
        End Sub

#End Region

#Region "Variablen und Properties"
        Friend ReadOnly Property RequestToken As ThinClient.RequestToken
            Get
                Return _requestToken
            End Get
        End Property

        Private _requestToken As ThinClient.RequestToken

        Protected CancellationRequestRegistration As System.Threading.CancellationTokenRegistration

#End Region

#Region "Eventhandler"
        Protected Sub OnCancellationRequested()
            ' The abort is skipped once the token was cleared by Dispose or the request is already
            ' aborted.
            If _requestToken Is Nothing OrElse _requestToken.Aborted Then
                Return
            End If

            Try
                _requestToken?.AbortRequest()
            Catch e As ObjectDisposedException
                Logger.Log(e)
            End Try
        End Sub
#End Region
    End Class
#End Region

#Region "Verbindung"
    ''' <summary>
    ''' Öffnet die Verbindung zum Server
    ''' </summary>
    Public Overridable Async Function OpenConnectionAsync() As Task
        Await ConnectAsync(CancellationToken.None)
    End Function

    ''' <summary>
    ''' Baut die Verbindung zum Server auf, sofern noch keine besteht
    ''' </summary>
    ''' <param name="cancellationToken">Token zum Abbrechen des Verbindungsaufbaus</param>
    Public Overridable Async Function ConnectAsync(cancellationToken As CancellationToken) As Task Implements IConnector.ConnectAsync
        ' The method does nothing while a connection is already held.
        If _connection Is Nothing Then
            Dim validationResult As IConnectionDataResult = ValidateConnectionData(ConnectionData)
            Dim connection = CreateConnection(validationResult.ConnectionData)

            Try
                ' The connection is opened on another thread, and the token is passed to RunAsync.
                Dim returnCode = Await MELVANIA.Threading.Thread.RunAsync(Of ThinClient, PatConstants.enumReturnCode)(AddressOf OpenConnectionCore, connection, cancellationToken)

                ' If cancellation arrives after the open, the new connection is closed and the
                ' method returns without changing state or raising a callback.
                If cancellationToken.CheckCancellationRequest() Then
                    CloseConnectionCore(connection)
                    Return
                End If

                ' The handler's result goes through a string to a Boolean, so it must read as
                ' "True" or "False".
                If CBool(CStr(OpenConnectionResponseHandler(returnCode, connection))) Then
                    SetConnection(connection, False)
                    ' The connection is stored before the K000 document is fetched through it.
                    ' Connected is raised only after SetLan has the document.
                    SetLan(connection, Await GetDocumentAsync("P6.K000", DefaultK000Id, cancellationToken))
                    InvokeConnectionStateChangedCallback(ConnectionState.Connected)
                Else
                    CloseConnectionCore(connection)
                    ' A rejected open starts over from validation with a new connection object,
                    ' because _connection is still Nothing.
                    Await ConnectAsync(cancellationToken)
                End If
            Catch ex As Exception
                ' The field is cleared only if this attempt already stored the connection, for
                ' example when GetDocumentAsync failed. Faulted is raised before the exception is
                ' rethrown.
                If _connection Is connection Then SetConnection(Nothing)
                CloseConnectionCore(connection)
                InvokeConnectionStateChangedCallback(ConnectionState.Faulted)
                Throw
            End Try
        End If
    End Function

    ''' <summary>
    ''' Trennt die bestehende Verbindung zum Server
    ''' </summary>
    Public Overridable Async Function DisconnectAsync() As Task Implements IConnector.DisconnectAsync
        If _connection IsNot Nothing Then
            InvokeConnectionStateChangedCallback(ConnectionState.Disconnecting)

            Try
                ' Dispose runs on the thread pool, and the field is cleared only after it
                ' finishes.
                Await Task.Run(Sub() _connection.Dispose())
                SetConnection(Nothing, True)
                CloseConnectionCore()
            Finally
                ' Disconnected is raised even if disposing or closing throws.
                InvokeConnectionStateChangedCallback(ConnectionState.Disconnected)
            End Try
        End If
    End Function

    ''' <summary>
    ''' Prüft, ob mit den Verbindungsdaten eine Verbindung möglich ist
    ''' </summary>
    ''' <param name="cancellationToken">Token zum Abbrechen der Prüfung</param>
    Public Async Function TryConnectAsync(cancellationToken As CancellationToken) As Task(Of Boolean)
        ' The check runs against the current ConnectionData and does not touch _connection.
        Return Await ConnectionDataValidation.TryConnectAsync(ConnectionData, cancellationToken)
    End Function
#End Region

#Region "Transaktionen"
    ''' <summary>
    ''' Startet eine Transaktion
    ''' </summary>
    ''' <returns>ID der Transaktion</returns>
    Public Async Function BeginTransactionAsync() As Task(Of String)
        ' These wrappers run the synchronous transaction calls on the thread pool, so awaiting
        ' them does not block the caller's thread.
        Return Await Task.Run(Function() BeginTransaction())
    End Function

    ''' <summary>
    ''' Beendet eine Transaktion
    ''' </summary>
    ''' <param name="transactionId">ID der Transaktion</param>
    Public Async Function EndTransactionAsync(transactionId As String) As Task(Of Boolean)
        Return Await Task.Run(Function() EndTransaction(transactionId))
    End Function

    ''' <summary>
    ''' Setzt eine Transaktion zurück
    ''' </summary>
    ''' <param name="transactionId">ID der Transaktion</param>
    Public Async Function RollbackTransactionAsync(transactionId As String) As Task(Of Boolean)
        Return Await Task.Run(Function() RollbackTransaction(transactionId))
    End Function
#End Region
End Class
