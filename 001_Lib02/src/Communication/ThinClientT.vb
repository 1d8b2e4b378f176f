Imports Lib02.Common.Enums
Imports Lib02.Communication.IO
Imports Lib02.Configuration
Imports Lib04
Imports Lib04.Common
Imports Lib04.Common.Enums.Enums
Imports Lib04.Query
Imports System.IO
Imports System.Threading
Imports PatConstants
Imports PatConstants.ContextSpecific.Filter


Namespace Communication

	Partial Public Class ThinClient
		Implements IDisposable

		' ---------------------------------------------------------------------
		' Data dictionary

		' cached documents

        '' ---------------------------------------------------------------------
		'' methods


		''' <summary>
		''' Starts a GetDocument command asynchronously.
		''' </summary>
		''' <param name="context">Context of the document to get.</param>
		''' <param name="pKey">PKey of the main row of the document.</param>
		''' <param name="transactionId">Transaction id or NULL.</param>
		''' <param name="embeddedTransaction">Indicates whether the access is in embedded transaction mode. Defaults to FALSE. If embeddedTransaction=TRUE a write transaction parameter collection (<see cref="ServerParameterCollection.WriteDocumentParameterCollection"/>) is created.</param>
		''' <param name="mainRowCardinality">Indicates the expected cardinality of the main row. Defaults to "single". Set "multi" for entity being read in any case.</param>
		''' <param name="cacheable">Indicates that the ThinClient may return the document from cache instead of accessing the server.</param>
		''' <param name="contentRequired">Indicates whether the content of the child rows of the main rows (direct childs) is required or not. Normally, Thinclient requires content for each direct child of the main row. If contentRequired is FALSE, only the child rows are loaded. In this case, the client must load the contents of rows for which IsContentDeferred = TRUE.</param>
		''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
		''' <param name="callback">Callback to be invoked on completion.</param>
		''' <param name="asyncState">Optional state.</param>
		''' <returns>Awaitable.</returns>
		Public Function BeginGetDocument(ByVal context As String, ByVal pKey As String, Optional ByVal transactionId As String = Nothing, Optional ByVal embeddedTransaction As Boolean = False, Optional ByVal mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.single, Optional ByVal cacheable As Boolean = False, Optional ByVal contentRequired As Boolean = True, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
			' The overload takes serverParameters third and transactionId fourth. With
			' embeddedTransaction FALSE no parameter collection is sent.
			Return BeginGetDocument(context, pKey, If(
					embeddedTransaction,
					New ServerParameterCollection.GetDocumentParameterCollection(True),
					Nothing),
					transactionId, mainRowCardinality, cacheable, contentRequired, requestToken, callback, asyncState)
		End Function

        ''' <summary>
        ''' Starts a GetDocument command asynchronously.
        ''' </summary>
        ''' <param name="context">Context of the document to get.</param>
        ''' <param name="pKey">PKey of the main row of the document.</param>
        ''' <param name="transactionId">Transaction id or NULL.</param>
        ''' <param name="serverParameters">Server parameter collection to be added to the request dataset. Defaults to NULL.</param>
        ''' <param name="mainRowCardinality">Indicates the expected cardinality of the main row. Defaults to "single". Set "multi" for entity being read in any case.</param>
        ''' <param name="cacheable">Indicates that the ThinClient may return the document from cache instead of accessing the server.</param>
        ''' <param name="contentRequired">Indicates whether the content of the child rows of the main rows (direct childs) is required or not. Normally, Thinclient requires content for each direct child of the main row. If contentRequired is FALSE, only the child rows are loaded. In this case, the client must load the contents of rows for which IsContentDeferred = TRUE.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <param name="callback">Callback to be invoked on completion.</param>
        ''' <param name="asyncState">Optional state.</param>
        ''' <returns>Awaitable.</returns>
        Public Function BeginGetDocument(ByVal context As String, ByVal pKey As String, ByVal serverParameters As ServerParameterCollection, Optional ByVal transactionId As String = Nothing, Optional ByVal mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.single, Optional ByVal cacheable As Boolean = False, Optional ByVal contentRequired As Boolean = True, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult

            Dim cacheableKey As String
            ' With cacheable FALSE the cache is neither read nor keyed here.
            If cacheable Then
                cacheableKey = GetCacheableKey(context, pKey)
                Dim cachedResult As AsyncGenQueryResult = Nothing
                SyncLock (_cacheableDocuments)
                    ' The lookup and the read happen in one locked step. On a hit no command is
                    ' created and the returned result is already complete; the caller's callback
                    ' is invoked synchronously after the lock is released.
                    If _cacheableDocuments.ContainsKey(cacheableKey) Then
                        ' create a successful result and set it at once
                        cachedResult = New AsyncGenQueryResult(asyncState, True) With {
                            .Result = CType(_cacheableDocuments(cacheableKey), ServerResponse)}
                    End If
                End SyncLock
                If cachedResult IsNot Nothing Then
                    If callback IsNot Nothing Then callback(cachedResult)
                    Return cachedResult
                End If
            End If
            ' wrap call to synchronous variant
            Dim action As Command = Command.GetDocumentCommand(Me, context, pKey, transactionId, serverParameters, mainRowCardinality, requestToken)
            ' These values travel with the request as state for its completion. cacheable and
            ' contentRequired are not passed to GetDocumentCommand itself.
            Return action.BeginInvoke(
				callback, asyncState,
				New Dictionary(Of String, Object) From {
					{"context", context}, {"pKey", pKey}, {"cacheable", cacheable}, {"contentRequired", contentRequired}})
        End Function

        ''' <summary>
        ''' Start a GetExtendedPatternSearchResult command asynchronously.
        ''' </summary>
        ''' <param name="context">Context to be searched.</param>
        ''' <param name="text">Serach text specifying the filters (e.g.: "worx.time.wob:4"></param>
        ''' <param name="maxCount">Maximum number of documents to be returned.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <param name="callback">Callback to be invoked on completion.</param>
        ''' <param name="asyncState">Optional state.</param>
        ''' <returns>Awaitable.</returns>
        Public Function BeginGetExtendedPatternSearchresult(ByVal context As String, ByVal text As String, Optional ByVal maxCount As Integer = 0, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
			' The command takes the count as a string; the default 0 is sent as "0".
			Dim action As Command = Command.GetExtendedPatternSearchResultCommand(Me, context, text, CStr(maxCount), requestToken)
			Return action.BeginInvoke(callback, asyncState)
		End Function

        ''' <summary>
        ''' Start a GetAutoSuggestSearchresult command asynchronously.
        ''' </summary>
        ''' <param name="context">Contexts to be searched.</param>
        ''' <param name="text">Serach text specifying the filters (e.g.: "worx.time.wob:4"></param>
        ''' <param name="startindex">The start index to search from. Defaults to 0.</param>
        ''' <param name="maxCount">Maximum number of documents to be returned.</param>
        ''' <param name="orderByLastModified">Sort the result by last modified.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <param name="callback">Callback to be invoked on completion.</param>
        ''' <param name="asyncState">Optional state.</param>
        ''' <returns>Awaitable.</returns>
        Public Function BeginGetAutoSuggestSearchresult(ByVal context() As String, ByVal text As String, Optional ByVal startindex As Integer = 0, Optional ByVal maxCount As Integer = 0, Optional ByVal orderByLastModified As Boolean = False, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
            ' The start index and count are sent as strings, so the defaults go out as "0".
            Dim action As Command = Command.GetAutoSuggestResultCommand(Me, context, text, CStr(startindex), CStr(maxCount), orderByLastModified, requestToken)
            Return action.BeginInvoke(callback, asyncState)
        End Function

        ''' <summary>
        ''' Runs a GetFieldInfo command asynchronously.
        ''' <param name="baseContext">The base context of the primary row(s) of the query. Mandatory.</param>
        ''' <param name="basePKey">The PKey of the primary row of the query. Optional.</param>
        ''' <param name="qMode">The mode to select the sort order of the target (FIFO/LIFO). Defaults to 'DESC'.</param>
        ''' <param name="infoContext">The context to be used to query the list item.</param>
        ''' <param name="infoCondParam">Specifies cross link condition parameters.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <param name="callback">Callback to be invoked on completion.</param>
        ''' <param name="asyncState">Optional state.</param>
        ''' <returns>Awaitable.</returns>
        ''' </summary>
        Public Function BeginGetFieldInfo(ByVal baseContext As String,
                ByVal infoContext As String,
                Optional ByVal basePKey As String = Nothing,
                Optional ByVal qMode As String = "DESC",
                Optional ByVal infoCondParam As String = Nothing,
                Optional ByVal requestToken As RequestToken = Nothing,
                Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
            Dim action As Command = Command.GetFieldInfoCommand(Me, baseContext, infoContext, basePKey, qMode, infoCondParam, requestToken)
            Return action.BeginInvoke(callback, asyncState)
        End Function

        ''' <summary>
        ''' Starts a GetHistory command asynchronously.
        ''' </summary>
        ''' <param name="context">Context of the document to get.</param>
        ''' <param name="pKey">PKey of the main row of the document.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <param name="callback">Callback to be invoked on completion.</param>
        ''' <param name="asyncState">Optional state.</param>
        ''' <returns>Awaitable.</returns>
        Public Function BeginGetHistory(ByVal context As String, ByVal pKey As String, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
            Dim action As Command = Command.GetHistoryCommand(Me, context, pKey, requestToken)
            Return action.BeginInvoke(callback, asyncState)
        End Function

	    ''' <summary>
	    ''' Start a GetNGen command asynchronously.
	    ''' </summary>
	    ''' <param name="context">Database context to generate a new value for.</param>
	    ''' <param name="columnName">Column name in database to generate a new value for.</param>
	    ''' <param name="qMode">The IQueryMode use to generate the new value or NULL for the roles default. Defaults to NULL.</param>
	    ''' <param name="forceQMode">Indicates whether a gap must be filled in case possible to make sure the generated value uses the given mode or not.</param>
	    ''' <param name="tableName">Optional database table name in database to generate a new value for, if different from context.</param>
	    ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
	    ''' <param name="callback">Callback to be invoked on completion.</param>
	    ''' <param name="asyncState">Optional state.</param>
	    ''' <returns>Awaitable.</returns>
	    Public Function BeginGetNGen(ByVal context As String, ByVal columnName As String, Optional ByVal qMode As String = Nothing,
            Optional ByVal forceQMode As Boolean = False, Optional ByVal tableName As String = Nothing, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
			' The command takes tableName before qMode, unlike this method's parameter order.
			Dim action As Command = Command.GetNGenCommand(Me, context, columnName, tableName, qMode, forceQMode, requestToken)
			Return action.BeginInvoke(callback, asyncState)
		End Function


		''' <summary>
		''' Starts a GetRawDocument command asynchronously.
		''' </summary>
		''' <param name="context">Context of the document to get.</param>
		''' <param name="pKey">Contians the pKey of the primary row that activates the Default view.</param>
		''' <param name="mainRowCardinality">Indicates the expected cardinality of the main row. Defaults to "single". Set "multi" for entity being read in any case.</param>
		''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
		''' <param name="callback">Callback to be invoked on completion.</param>
		''' <param name="asyncState">Optional state.</param>
		''' <returns>Awaitable.</returns>
		Public Function BeginGetRawDocument(ByVal context As String, Optional ByVal pKey As String = Nothing, Optional ByVal mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.multi, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
			' Unlike GetDocument, the cardinality here defaults to multi.
			Dim action As Command = Command.GetRawDocumentCommand(Me, context, pKey, mainRowCardinality, requestToken)
			Return action.BeginInvoke(callback, asyncState)
		End Function

        ''' <summary>
        ''' Starts a GetServerInfo command asynchronously.
        ''' </summary>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <param name="callback">Callback to be invoked on completion.</param>
        ''' <param name="asyncState">Optional state.</param>
        ''' <returns>Awaitable.</returns>
        Public Function BeginGetServerInfo(Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
			Dim action As Command = Command.GetServerInfoCommand(Me, requestToken)
			Return action.BeginInvoke(callback, asyncState)
		End Function

		''' <summary>
		''' Starts a GetUniqueDBIdentifier command asynchronously.
		''' </summary>
		''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
		''' <param name="callback">Callback to be invoked on completion.</param>
		''' <param name="asyncState">Optional state.</param>
		''' <returns>Awaitable.</returns>
		Public Function BeginGetUniqueDBIdentifier(Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
			Dim action As Command = Command.GetUniqueDBIdentifier(Me, requestToken)
			Return action.BeginInvoke(callback, asyncState)
		End Function

		''' <summary>
		''' Starts an InitContext command asynchronously.
		''' </summary>
		''' <param name="context">Context to initialize.</param>
		''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
		''' <param name="callback">Callback to be invoked on completion.</param>
		''' <param name="asyncState">Optional state.</param>
		''' <returns>Awaitable.</returns>
		Public Function BeginInitContext(ByVal context As String, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
			Dim action As Command = Command.InitContextCommand(Me, context, requestToken)
			Return action.BeginInvoke(callback, asyncState)
		End Function

        ''' <summary>
        ''' Starts an InitQuery command asynchronously.
        ''' </summary>
        ''' <param name="targetContext">Context to initialize for Query.</param>
        ''' <param name="qeryPKey">QueryDescriptorCondition.XDOC_VQrycond PKey.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <param name="callback">Callback to be invoked on completion.</param>
        ''' <param name="asyncState">Optional state.</param>
        ''' <returns>Awaitable.</returns>
        Public Function BeginInitQuery(ByVal targetContext As String, Optional qeryPKey As String = Nothing, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
            Dim action As Command = Command.InitQueryCommand(Me, targetContext, qeryPKey, requestToken)
            Return action.BeginInvoke(callback, asyncState)
        End Function

        ''' <summary>
        ''' Generates MML but rather simply executes a given function.
        ''' </summary>
        ''' <param name="getResult">The function to be executed.</param>
        ''' <param name="callback">Callback to be invoked on completion.</param>
        ''' <param name="asyncState">Optional state.</param>
        ''' <returns>ClientResult with cached documents or an empty ClientResult.</returns>
        ''' <remarks>Used from cacheable operations.</remarks>
        Public Function BeginInvoke(Of TResult)(ByVal getResult As Func(Of TResult), Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
			Dim request As New AsyncResult(Of TResult)(asyncState)
			ThreadPool.QueueUserWorkItem(
				Sub()
					' Exceptions from getResult are stored in the result instead of escaping,
					' since an unhandled exception on a thread-pool thread ends the process.
					Try
						' The False argument marks the result as not completed synchronously; it
						' always completes on the pool thread.
						request.SetAsCompleted(getResult(), False)
					Catch ex As Exception
						request.SetAsCompleted(ex, False)
					End Try
					' The callback runs only after the result is completed, so it can read the
					' result at once. It runs outside the Try, on the pool thread.
					If callback IsNot Nothing Then callback(request)
				End Sub)
			Return request
		End Function

		''' <summary>
		''' Starts a NewDocument command asynchronously.
		''' </summary>
		''' <param name="context">Context to create a new document for/Context to get template from.</param>
		''' <param name="templatePKey">Specifies the template to be used.</param>
		''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
		''' <param name="callback">Callback to be invoked on completion.</param>
		''' <param name="asyncState">Optional state.</param>
		''' <returns>Awaitable.</returns>
		Public Function BeginNewDocument(ByVal context As String, Optional ByVal templatePKey As String = Nothing, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
			' wrap call to synchronous variant
			Dim action As Command = Command.NewDocumentCommand(Me, context, templatePKey, requestToken)
			Return action.BeginInvoke(callback, asyncState)
		End Function

		''' <summary>
		''' Starts a NewDocument command asynchronously.
		''' </summary>
		''' <param name="context">Context to create a new document for/Context to get template from.</param>
		''' <param name="serverParameters">Server parameter collection to be added to the request dataset. Similar to AppendData parameter and is called immediately before selecting the templates. When overriding, make sure to call the base implementation first. USE LAMBDAS to support late binding!</param>
		''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
		''' <param name="callback">Callback to be invoked on completion.</param>
		''' <param name="asyncState">Optional state.</param>
		''' <returns>Awaitable.</returns>
		Public Function BeginNewDocument(ByVal context As String, ByVal serverParameters As ServerParameterCollection, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
			' wrap call to synchronous variant
			Dim action As Command = Command.NewDocumentCommand(Me, context, serverParameters, requestToken)
			Return action.BeginInvoke(callback, asyncState)
		End Function

		''' <summary>
		''' Starts a RemoveDBLock command asynchronously.
		''' </summary>
		''' <param name="context">Context of the resource to be checked out.</param>
		''' <param name="pKey">PKey of the resource in the context.</param>
		''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
		''' <param name="callback">Callback to be invoked on completion.</param>
		''' <param name="asyncState">Optional state.</param>
		''' <returns>Awaitable.</returns>
		Public Function BeginRemoveDBLock(ByVal context As String, ByVal pKey As String, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
			Dim action As Command = Command.RemoveDBLockCommand(Me, context, pKey, requestToken)
			Return action.BeginInvoke(callback, asyncState)
		End Function

		''' <summary>
		''' Attempts to open a new transaction without LoV transactions.
		''' </summary>
		''' <param name="transactionId">Transaction id or empty string (i.e. NULL).</param>
		''' <returns>TRUE if operation was successfull, FALSE otherwise.</returns>
		''' <remarks>Normally, the transaction mode is immediately terminated by the server for security reasons.</remarks>
		Public Function BeginTransaction(ByVal transactionId As String) As Boolean
			' Returns TRUE only for an OK answer whose PARAMS table has at least one row with
			' TransactionResult TRUE in the first row; a missing value counts as FALSE.
			Dim parametersDs As New DataSet
			' The id is sent both as the TransId server parameter and as GenQuery's transaction
			' argument.
			DataFacadeRequest.AddServerParam(parametersDs, "TransId", GetType(String), transactionId)
			' open "NONE" transaction
			Dim response = GenQuery("BeginTransaction", "NONE", parametersDs, transactionId, ServerResponse.enumCardinality.single, Nothing)
			' no further actions
			If response IsNot Nothing AndAlso response.FirstDocument IsNot Nothing AndAlso
			   response.FirstDocument.Data IsNot Nothing AndAlso response.ServerErrorCode = enumReturnCode.OK Then
				' evaluate server answer
				Dim paramsTable = response.FirstDocument.Data.Tables("PARAMS")
				' transaction state
				Return paramsTable IsNot Nothing AndAlso paramsTable.Rows.Count > 0 AndAlso
					   CBool(DataFacade.ColValue(paramsTable, 0, "TransactionResult", False, DataRowVersion.Current))
			End If
			' Reached for a missing response, document or data, or a non-OK error code.
			Return False
		End Function


		''' <summary>
		''' Starts an UpdateDocument command asynchronously.
		''' </summary>
		''' <param name="context">Context of the document to be updated.</param>
		''' <param name="mainRow">The main row of the document to be updated.</param>
		''' <param name="transactionId">Transaction id or EMPTY.</param>
		''' <param name="embeddedTransaction">Indicates whether the access is in embedded transaction mode. Defaults to FALSE. If embeddedTransaction=TRUE a write transaction parameter collection (<see cref="ServerParameterCollection.WriteDocumentParameterCollection"/>) is created.</param>
		''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
		''' <param name="callback">Callback to be invoked on completion.</param>
		''' <param name="asyncState">Optional state.</param>
		''' <returns>Awaitable.</returns>
		Public Function BeginUpdateDocument(ByVal context As String, ByVal mainRow As DataRow, ByVal transactionId As String, Optional ByVal embeddedTransaction As Boolean = False, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
			Return BeginUpdateDocument(context, mainRow, transactionId, If(
					embeddedTransaction,
					New ServerParameterCollection.WriteDocumentParameterCollection(True),
					Nothing),
					requestToken, callback, asyncState)
        End Function

        ''' <summary>
        ''' Starts an UpdateDocument command asynchronously.
        ''' </summary>
        ''' <param name="context">Context of the document to be updated.</param>
        ''' <param name="mainRow">The main row of the document to be updated.</param>
        ''' <param name="transactionId">Transaction id or EMPTY.</param>
        ''' <param name="serverParameters">Server parameter collection to be added to the request dataset. Defaults to NULL.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <param name="callback">Callback to be invoked on completion.</param>
        ''' <param name="asyncState">Optional state.</param>
        ''' <returns>Awaitable.</returns>
        Public Function BeginUpdateDocument(ByVal context As String, ByVal mainRow As DataRow, ByVal transactionId As String, ByVal serverParameters As ServerParameterCollection, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult

            ' get dataset
            Dim sourceDs As DataSet = If(mainRow Is Nothing, Nothing, mainRow.Table.DataSet)
            ' avoid impacts from the original dataset and its mainrow on clone result
            Dim oldPkey As String
            Dim response As ServerResponse
            Dim asyncResult As AsyncGenQueryResult
            If sourceDs Is Nothing Then
                response = Nothing
            ElseIf mainRow.RowState = DataRowState.Deleted OrElse
                   mainRow.RowState = DataRowState.Detached Then
                response = New ServerResponse(My.Resources.Helper_.errInvalidRowState)
            Else
                Dim table = mainRow.Table
                Dim pkeyColumn = table.Columns("PKEY")
                If pkeyColumn Is Nothing Then
                    response = New ServerResponse(My.Resources.Helper_.errPKeyColumnNotFound)
                ElseIf table.Rows.Count > 1 Then
                    ' The main table may hold only the row being updated; a second row is rejected
                    ' before the server is contacted.
                    response = New ServerResponse(My.Resources.Helper_.errTooManyMainRows)
                Else
                    ' For a Modified row the stored original PKEY is read, so a document whose key
                    ' was edited is still addressed by its old key. For example, PKEY changed from
                    ' "A1" to "A2" gives oldPkey "A1" here and newPkey "A2" below. Added and
                    ' Unchanged rows use the current value.
                    oldPkey = CStr(DataFacade.ColValue(mainRow, pkeyColumn, Nothing, If(
                            mainRow.RowState = DataRowState.Modified,
                            DataRowVersion.Original,
                            DataRowVersion.Current)))
                    If String.IsNullOrEmpty(oldPkey) Then
                        response = New ServerResponse(My.Resources.Helper_.errMissingOriginalPKey)
                    Else
                        Dim newPkey = CStr(DataFacade.ColValue(mainRow, pkeyColumn, Nothing, DataRowVersion.Current))
                        Dim evt As New EventBus.EventArgs(enumEventBusAction.UpdateDocument, Nothing, _identity.Firm, context, oldPkey, newPkey, sourceDs)
                        ' The event is dispatched on the client before the command is sent and
                        ' before any server answer, and it carries the caller's own dataset. The
                        ' command below gets a Copy(), so later edits to sourceDs do not reach the
                        ' request.
                        EventBus.Backbone.Singleton.DispatchEvent(evt, enumEventBusRunAt.Client)

                        Dim action As Command = Command _
                            .UpdateDocumentCommand(Me, context, oldPkey, sourceDs.Copy(), transactionId, serverParameters, table.TableName, requestToken)
                        ' This is the only branch that reaches the server. Every other branch
                        ' falls through to a result that is already complete, holding an error
                        ' response, or Nothing when mainRow or its DataSet is missing.
                        Return action.BeginInvoke(callback, asyncState)
                    End If
                End If
            End If
            ' create a successful result and set it at once
            asyncResult = New AsyncGenQueryResult(asyncState, True) With {.Result = response}
            ' On those early branches the callback runs synchronously on the caller's thread,
            ' before this method returns.
            If callback IsNot Nothing Then callback(asyncResult)
            Return asyncResult
        End Function

		''' <summary>
		''' Starts an UpdateList command asynchronously.
		''' </summary>
		''' <param name="queryDescriptor">Specifies the list to be updated.</param>
		''' <param name="data">Dataset to be writen.</param>
		''' <param name="transactionId">Transaction id.</param>
		''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
		''' <param name="callback">Callback to be invoked on completion.</param>
		''' <param name="asyncState">Optional state.</param>
		''' <returns>Awaitable.</returns>
		Public Function BeginUpdateList(ByVal queryDescriptor As QueryDescriptor,
			ByVal data As DataSet, ByVal transactionId As String, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
			' wrap call to synchronous variant
			Dim action As Command = Command.UpdateListCommand(Me, queryDescriptor, data, transactionId, requestToken)
			Return action.BeginInvoke(callback, asyncState)
		End Function

        ''' <summary>
        ''' Starts an UpdateList command asynchronously.
        ''' </summary>
        ''' <param name="targetContext">Targetcontext.</param>
        ''' <param name="listPKey">List PK to be updated.</param>
        ''' <param name="data">Dataset to be writen.</param>
        ''' <param name="transactionId">Transaction id.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <param name="callback">Callback to be invoked on completion.</param>
        ''' <param name="asyncState">Optional state.</param>
        ''' <returns>Awaitable.</returns>
        Public Function BeginUpdateList(ByVal targetContext As String, ByVal listPKey As String,
            ByVal data As DataSet, ByVal transactionId As String, Optional ByVal requestToken As RequestToken = Nothing, Optional ByVal callback As AsyncCallback = Nothing, Optional ByVal asyncState As Object = Nothing) As IAsyncResult
            ' The list descriptor uses the firm of the current identity.
            Dim queryDescriptor As New QueryDescriptor(_identity.Firm, targetContext, Nothing, Nothing, True, listPKey, Nothing, Nothing, Nothing, False)
            Return BeginUpdateList(queryDescriptor, data, transactionId, requestToken, callback, asyncState)
        End Function

        ''' <summary>
        ''' Send a CancelUpdate command and wait for the result.
        ''' </summary>
        ''' <param name="context">Context of the document to be updated.</param>
        ''' <param name="pKey">PKey of the primary row in the dataset.</param>
        ''' <param name="transactionId">The pending transactionId.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <returns>Response of the server or an error response.</returns>
        Public Function CancelUpdate(ByVal context As String, ByVal pKey As String, ByVal transactionId As String, Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse
            ' For these two contexts the resource info is dropped before the cancel is sent,
            ' whether or not the server then accepts it.
            If {"P6.DOVE", "PO.XDOC"}.Contains(context) Then ResourceInfo.ResourceInfoCollectionImpl.Remove(_identity.Firm, context, pKey)
            ' wrap call to asynchronous variant
            Return Command.CancelUpdateCommand(Me, context, pKey, transactionId, requestToken).Invoke()
        End Function

        ''' <summary>
        ''' Modify users Organisation UZ (own and owned rows).
        ''' </summary>
        ''' <param name="oldUZ">Old UZ description.</param>
        ''' <param name="newUZ">New UZ description.</param>
        ''' <returns>Response if operation succeeded with updated contextes, error response otherwise.</returns>
        Public Function ChangeUZ(ByVal oldUZ As String, ByVal newUZ As String) As ServerResponse
            ' wrap call to synchronous variant
            Return Command.ChangeUZCommand(Me, oldUZ, newUZ, Nothing).Invoke()
        End Function

        ''' <summary>
        ''' Gets the type of this client (workstation/service).
        ''' </summary>
        Public ReadOnly Property ClinetType As ClientTypeIdentifier
            Get
                Return _clientTypeIdent
            End Get
        End Property

        ''' <summary>
        ''' Closes the server connetion, if any.
        ''' </summary>
        Public Overridable Sub CloseConnection()
			' Without an open connection this call does nothing.
			If _serverConnection IsNot Nothing Then
				' The ping timer is stopped first so no ping goes out over the connection being
				' closed.
				If _pingTimer IsNot Nothing Then
					_pingTimer.Abort()
				End If
				_pingTimer = Nothing
				' Errors from closing are swallowed, and the Finally clears the fields either way,
				' so the client is left disconnected after this call.
				Try
					Try
						_serverConnection.CloseConnection()
					Catch
					End Try
				Finally
					_serverConnection = Nothing
					' Only the user's main connection owns the shared CurrentServerConnection;
					' closing a workstation-service connection leaves it in place.
					If _isMainConnection Then
						ServerConnection.CurrentServerConnection = Nothing
					End If
                    _serverConnectionWCF = Nothing
                    ' Nothing marks the state as unknown again, as ConnectionState documents.
                    _connectionState = Nothing
                End Try
			End If
		End Sub

		Public ReadOnly Property ConnectionPoolState As ConnectionPoolState
			Get
				' Nothing when no connection is open.
				Return _serverConnection?.ConnectionPoolState
			End Get
		End Property

        ''' <summary>
        '''     Currently known connection state.
        ''' </summary>
        ''' <value>
        '''     <c>Nothing</c> if unknown, <see cref="enumReturnCode.OK" /> if connection is ok, error code if not.
        ''' </value>
		Public ReadOnly Property ConnectionState As [Nullable](Of enumReturnCode)
			Get
				Return _connectionState
			End Get
        End Property

        ''' <summary>
        ''' Runs CopyIntoFirm into another firm synchronously.
        ''' </summary>
        ''' <param name="context">Targetcontext.</param>
        ''' <param name="pKeys">List of PKeys of documents to be copied.</param>
        ''' <param name="overwrite">Flag to overwrite existing documents.</param>
        ''' <param name="targetFirm">Target firm.</param>
        ''' <param name="targetUser">Target User.</param>
        ''' <param name="password">User password in targetfirm.</param>
        ''' <param name="transactionId">TransactionId</param>
        ''' <param name="embeddedTransaction">Indicates whether the access is in embedded transaction mode.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <returns>Dataset response containing the errors .</returns>
        Public Function CopyIntoFirm(ByVal context As String,
                ByVal pKeys() As String, ByVal overwrite As Boolean,
                ByVal targetFirm As String, ByVal targetUser As String, ByVal password As String, ByVal transactionId As String, ByVal embeddedTransaction As Boolean,
                Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse

            Return Command _
                .CopyIntoFirmCommand(Me, context, pKeys, overwrite, targetFirm, targetUser, password, transactionId, embeddedTransaction, requestToken).Invoke()
        End Function

        ''' <summary>
        ''' Runs a CreateDocument command synchronously.
        ''' <param name="context">Context of the document to be created and updated.</param>
        ''' <param name="mainRow">The main row of the document to be created.</param>
        ''' <param name="transactionId">Transaction id or EMPTY.</param>
        ''' <param name="embeddedTransaction">Indicates whether the access is in embedded transaction mode. Defaults to FALSE. If embeddedTransaction=TRUE a write transaction parameter collection (<see cref="ServerParameterCollection.WriteDocumentParameterCollection"/>) is created.</param>
        ''' <param name="mainRowCardinality">Indicates the expected cardinality of the main row. Defaults to "single". Set "multi" for entity being read in any case.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <returns>Server response with the new document or an error response.</returns>
        ''' </summary>
        Public Function CreateDocument(ByVal context As String, ByVal mainRow As DataRow, ByVal transactionId As String,
                        Optional ByVal embeddedTransaction As Boolean = False,
                        Optional ByVal mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.single,
                        Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse

			' The collection is only built in the TRUE branch, so it is always constructed with
			' TRUE.
			Return CreateDocument(
				context, mainRow, transactionId, If(
					embeddedTransaction,
					New ServerParameterCollection.WriteDocumentParameterCollection(embeddedTransaction),
					Nothing), mainRowCardinality, requestToken)
		End Function

        ''' <summary>
        ''' Runs a CreateDocument command synchronously.
        ''' <param name="context">Context of the document to be created and updated.</param>
        ''' <param name="mainRow">The main row of the document to be created.</param>
        ''' <param name="transactionId">Transaction id or EMPTY.</param>
        ''' <param name="serverParameters">Server parameter collection to be added to the request dataset.</param>
        ''' <param name="mainRowCardinality">Indicates the expected cardinality of the main row. Defaults to "single". Set "multi" for entity being read in any case.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <returns>Server response with the new document or an error response.</returns>
        ''' </summary>
        Public Function CreateDocument(ByVal context As String, ByVal mainRow As DataRow, ByVal transactionId As String,
                        ByVal serverParameters As ServerParameterCollection,
                        Optional ByVal mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.single,
                        Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse

            ' get dataset
            Dim sourceDs As DataSet = If(mainRow Is Nothing, Nothing, mainRow.Table.DataSet)
            ' A missing row or dataset returns Nothing here rather than an error response, unlike
            ' the checks below.
            If sourceDs Is Nothing Then
                Return Nothing ' this is a terminal error, usually not customizable
            ElseIf mainRow.RowState = DataRowState.Deleted OrElse
                   mainRow.RowState = DataRowState.Detached OrElse
                   mainRow.RowState = DataRowState.Unchanged Then
                ' Unchanged rows are rejected as well, unlike in BeginUpdateDocument, so a create
                ' needs an Added or Modified row.
                Return New ServerResponse(My.Resources.Helper_.errInvalidRowState)
            Else
                Dim table = mainRow.Table
                Dim pkeyColumn = table.Columns("PKEY")
                If pkeyColumn Is Nothing Then
                    Return New ServerResponse(My.Resources.Helper_.errPKeyColumnNotFound)
                ElseIf table.Rows.Count > 1 Then
                    Return New ServerResponse(My.Resources.Helper_.errTooManyMainRows)
                Else
                    ' In ADO.NET an Added row has no Original version, so oldPkey is read only for
                    ' Modified rows and is Nothing otherwise.
                    Dim oldPkey = If(mainRow.RowState = DataRowState.Modified, CStr(DataFacade.ColValue(mainRow, pkeyColumn, Nothing, DataRowVersion.Original)), Nothing)
                    Dim newPkey = CStr(DataFacade.ColValue(mainRow, pkeyColumn, Nothing, DataRowVersion.Current))
                    Dim evt As New EventBus.EventArgs(enumEventBusAction.CreateDocument, Nothing, _identity.Firm, context, oldPkey, newPkey, sourceDs)
                    ' The event fires before the synchronous call and carries the caller's
                    ' dataset, while the command gets a Copy() of it.
                    EventBus.Backbone.Singleton.DispatchEvent(evt, enumEventBusRunAt.Client)
                    Dim action As Command = Command.CreateDocumentCommand(Me, context, oldPkey, sourceDs.Copy(), transactionId, serverParameters, table.TableName, mainRowCardinality, requestToken)
                    Return action.Invoke()
                End If
            End If
        End Function

        ''' <summary>
        ''' Runs a CloneDocument command synchronously. Pass in the changes to be cloned in the main row and its direct children.
        ''' </summary>
        ''' <param name="context">Context of the document.</param>
        ''' <param name="mainRow">The new main row of the document to be cloned.</param>
        ''' <param name="transactionId">Transaction id or EMPTY. If There is no active transaction, a new empty transaction will be generated</param>
        ''' <param name="serverParameters">Server parameter collection to be added to the request dataset.</param>
        ''' <param name="mainRowCardinality">The expected cardinality of the mainRow. Defaults to "single". Set "multi" for entity being read in any case.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <returns>Server response with the new document or an error response.</returns>
        Public Function CloneDocument(ByVal context As String, ByVal mainRow As DataRow, Optional ByVal transactionId As String = Nothing, Optional ByVal serverParameters As ServerParameterCollection = Nothing, Optional ByVal mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.single, Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse
            ' get dataset
            If mainRow Is Nothing Then Return Nothing
            'set override value to fake the original flag
            mainRow.Table.ExtendedProperties("suppressSetChangeDate") = True
            ' The suppressSetChangeDate flag is on the table for the duration of this call, even
            ' when the row is then rejected, and is removed again before returning.
            Try
                If mainRow.RowState = DataRowState.Added Then
                    ' An empty id is replaced with a GUID in "D" format (36 characters with hyphens),
                    ' not the "N" format used by the other creates in this class.
                    If String.IsNullOrEmpty(transactionId) Then transactionId = Guid.NewGuid.ToString
                    ' Only Added rows are cloned, and the clone is sent as a create of that row.
                    Return CreateDocument(context, mainRow, transactionId, serverParameters, mainRowCardinality, requestToken)
                ElseIf mainRow.RowState = DataRowState.Modified OrElse mainRow.RowState = DataRowState.Unchanged Then
                    ' Modified, Unchanged, Deleted and Detached rows all get the same
                    ' invalid-row-state response.
                    Return New ServerResponse(My.Resources.Helper_.errInvalidRowState)
                Else
                    Return New ServerResponse(My.Resources.Helper_.errInvalidRowState)
                End If
            Finally
                mainRow.Table.ExtendedProperties.Remove("suppressSetChangeDate")
            End Try
        End Function

        ''' <summary>
        ''' Runs a CreateDocument command synchronously. It first obtains the template and applies its values to the document you are wanting to create
        ''' </summary>
        ''' <param name="context">Context of the document to be created and updated.</param>
        ''' <param name="pKey">Specify the pKey, if you wish to have the pKeys of the Default Row to equal this value</param>
        ''' <param name="appendData">Lambda handler to add values to the default template before returning.</param>
        ''' <returns>ServerDocument containing the created row, or Null in case of an error</returns>
        Public Function CreateDocument(ByVal context As String,
                                           Optional ByVal pKey As String = Nothing,
                                           Optional appendData As Action(Of DataSet) = Nothing,
                                           Optional templateSelector As Func(Of DataTable, String) = Nothing) As ServerDocument

            ' A missing pKey is passed on as an empty string.
            Dim newDocument = Me.NewDocument(context, If(pKey, String.Empty), appendData, templateSelector, Nothing)

            If newDocument IsNot Nothing Then
                ' The first row of the new document's main table is the row that gets created.
                Dim docDefaultRow = newDocument.Data.Tables(newDocument.MainTablename).Rows(0)
                ' Each call runs in a fresh transaction id, a GUID in "N" format (32 hex digits,
                ' no hyphens).
                Dim result = CreateDocument(newDocument.Context, docDefaultRow, Guid.NewGuid.ToString("N"), False, ServerResponse.enumCardinality.single, Nothing)
                If result.ServerErrorCode = enumReturnCode.OK Then
                    newDocument = result.FirstDocument
                    ' The response may hold a chain of documents. The first one whose context
                    ' equals the requested context is returned, or Nothing when none matches or an
                    ' earlier step failed.
                    While newDocument IsNot Nothing
                        If newDocument.Context = context Then
                            Return newDocument
                        End If
                        newDocument = newDocument.NextDocument
                    End While
                End If
            End If

            Return Nothing

        End Function

		Protected Overridable Function CreateFileActions() As FileActions
			' Overridable so a subclass can supply its own FileActions; the default is bound to
			' this client.
			Return New FileActions(Of ThinClient)(Me)
        End Function


        ''' <summary>
        ''' Create a new RequestToken for later use.
        ''' </summary>
        ''' <returns>The created <see cref="RequestToken"/>/>.</returns>
        Public Function CreateRequestToken() As RequestToken
			' return result
			Return Me
		End Function

        ''' <summary>
        ''' Creates a new Resource_Document in the vault.
        ''' </summary>
        ''' <param name="context">Context of the new resource to be created.</param>
        ''' <param name="pKey">Specify the pkey. For Po.Xdoc add the AccountNumber + _ + _file.ext, if not specified we will use the provided filename</param>
        ''' <param name="fileStream">Contains the file reference.</param>
        ''' <param name="path">Filename incl. extension.</param>
        ''' <param name="appendData">Lambda handler to add values to the default template before returning.</param>
        ''' <param name="templateSelector">Lambda handler to specify a selected Template</param>
        ''' <param name="dataReferences">Zero or more additional data references.</param>
        ''' <returns>ServerDocument containing the created row, or Null in case of an error</returns>
        Public Function CreateResourceDocument(ByVal context As String, ByVal pKey As String, ByVal fileStream As Stream, ByVal path As String, ByVal appendData As Action(Of DataSet), ByVal templateSelector As Func(Of DataTable, String), ParamArray dataReferences As DataReference()) As ServerDocument

            Return CreateDocument(context, pKey,
                                  Sub(ds As DataSet)
                                      CreateResourceDocument_AppendData(context, ds, fileStream, path, appendData, dataReferences)
                                  End Sub, templateSelector)

        End Function

        ''' <summary>
        ''' Creates a new Resource_Document in the vault.
        ''' </summary>
        ''' <param name="context">Context of the new resource to be created.</param>
        ''' <param name="pKey">Specify the pkey. For Po.Xdoc add the AccountNumber, if not specified we will use the provided filename</param>
        ''' <param name="fileStream">Contains the file reference.</param>
        ''' <param name="path">Filename incl. extension.</param>
        ''' <param name="appendData">Lambda handler to add values to the default template before returning.</param>
        ''' <param name="dataReferences">Zero or more additional data references.</param>
        ''' <returns>ServerResponse containing the created row, or Null in case of an error</returns>
        Public Function CreateResourceDocument(ByVal context As String, ByVal pKey As String, ByVal fileStream As Stream, ByVal path As String, ByVal appendData As Action(Of DataSet), ParamArray dataReferences As DataReference()) As ServerResponse

            ' Template selection uses the file's extension and path. For example,
            ' "C:\docs\report.pdf" gives ".pdf", with the dot.
            Dim parameter As ServerParameterCollection = New ServerParameterCollection.NewResourceDocumentParameterCollection.PatternSelectorCriteria(System.IO.Path.GetExtension(path), path, Nothing, dataReferences)

            Dim _newDocumentResponse As ServerResponse = NewDocument(context, parameter, Nothing)

            If (_newDocumentResponse.ServerErrorCode = enumReturnCode.OK) Then

                Try
                    Dim _newDocument = _newDocumentResponse.GetFirstDocumentOf(context, False)

                    If _newDocument IsNot Nothing Then

                        Dim docDefaultRow = NewDocument_AppendData(_newDocument, pKey, Nothing)

                        If docDefaultRow IsNot Nothing Then

                            Dim e = CreateResourceDocument_AppendData(context, _newDocument.Data, fileStream, path, appendData, dataReferences)

                            If e Is Nothing Then

                                ' The file is already in the vault at this point; the document
                                ' record is then written in its own fresh transaction.
                                Return CreateDocument(context, docDefaultRow, Guid.NewGuid.ToString("N"), False, ServerResponse.enumCardinality.single, Nothing)

                            Else

                                ' An OK code is raised to utcException so callers testing the code
                                ' see the failure; an existing error code is kept.
                                If _newDocumentResponse.ServerErrorCode.Equals(enumReturnCode.OK) Then
                                    _newDocumentResponse.ServerErrorCode = enumReturnCode.utcException
                                End If
                                ' The message is appended, so the messages already returned by
                                ' NewDocument are kept.
                                _newDocumentResponse.ServerMessages.Add("ThinClient.CreateResourceDocument: " & e.Message)
                                Return _newDocumentResponse

                            End If

                        End If

                    End If

                Catch ex As Exception

                    ' Any exception while appending, uploading or creating is reported in the
                    ' response the same way as an upload failure rather than thrown.
                    If _newDocumentResponse.ServerErrorCode.Equals(enumReturnCode.OK) Then
                        _newDocumentResponse.ServerErrorCode = enumReturnCode.utcException
                    End If
                    _newDocumentResponse.ServerMessages.Add("ThinClient.CreateResourceDocument: " & ex.Message)
                    Return _newDocumentResponse

                End Try

            End If

            ' A NewDocument error response is returned unchanged.
            Return _newDocumentResponse

        End Function

        Private Function CreateResourceDocument_AppendData(ByVal context As String, ByVal ds As DataSet, ByVal fileStream As Stream, ByVal path As String, ByVal appendData As Action(Of DataSet), ByVal dataReferences() As DataReference) _
            As Exception
            ' Resource properties are taken from the file name before appendData runs, so
            ' appendData can override them. The upload runs last so it sees the final data. For
            ' example, path "C:\docs\report.pdf" passes "report.pdf" as both name arguments. An
            ' empty path skips this step.
            If Not String.IsNullOrEmpty(path) Then
                Dim filename = System.IO.Path.GetFileName(path)
                ' DirectCast throws InvalidCastException when the converted context is not an
                ' ObjectTypeId.Resource.
                ResourceInfo.UpdatePropertiesInData(DirectCast(CType(context, ObjectTypeId), ObjectTypeId.Resource), ds, filename, filename, dataReferences)
            End If
            appendData?.Invoke(ds)
            ' Returns Nothing on success, otherwise the failure as an Exception.
            Return CreateResourceDocument_UploadFileStream(context, ds, fileStream)
        End Function

        Private Function CreateResourceDocument_UploadFileStream(ByVal context As String, ByVal ds As DataSet, ByVal fileStream As Stream) As Exception
            Dim info = New ResourceInfo(Identity.Firm, context, ds)
            Dim providerResponse = GetResourceProvider(info, Nothing, Nothing)
            ' When the provider lookup fails, no upload happens and that failure is returned.
            Dim provider = If(providerResponse.Failure Is Nothing, providerResponse.Success, Nothing)
            If provider IsNot Nothing Then
                Dim result = provider.CreateDocument(fileStream)
                If result.Failure Is Nothing Then
                    Dim checkInResult = provider.CheckIn(CType(Nothing, String))
                    ' When CheckIn succeeds its result replaces the create result, so the
                    ' checked-in file information is what gets written into ds.
                    If checkInResult.Failure Is Nothing Then result = checkInResult
                    ' File information is written into the data only after a successful create.
                    result.SetFileInfosInData(ds, Identity.User, True)
                End If
                Return result.Failure
            End If
            Return providerResponse.Failure
        End Function
        ''' <summary>
		''' Creates and returns a new ServerConnection to be used in a ThinClient.
		''' </summary>
		''' <returns>New ServerConnection object.</returns>
		Private Function CreateServerConnectionWCF() As ServerConnection
			' The connection is built from the current field values, so identity, URI, security
			' setting, culture, version, client type and client id must be set before this runs.
			Return ServerConnectionWCF.CreateServerConnection(_identity, _serviceUri, _securitySetting, _cultureInfo, _version, _clientTypeIdent, _clientId)
		End Function

        ''' <summary>
        '''     Gets the current culture info value.
        ''' </summary>
		Public ReadOnly Property CultureInfo As String
			Get
				Return _cultureInfo
			End Get
		End Property

		''' <summary>
		''' Runs a DeleteDocuments command synchronously.
		''' </summary>
		''' <param name="context">Context of the document to delete.</param>
		''' <param name="pKey">PKey of the main row of the document to be deleted.</param>
		''' <param name="transactionId">Transaction id or EMPTY.</param>
		''' <param name="commit">Specifies whether the transaction shall be commited.</param>
		''' <param name="embeddedTransaction">Indicates whether the access is in embedded transaction mode.</param>
		''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
		''' <returns>Response of the server or an error response.</returns>
		Public Function DeleteDocument(ByVal context As String, ByVal pKey As String, Optional ByVal transactionId As String = Nothing, Optional ByVal commit As Boolean = False, Optional ByVal embeddedTransaction As Boolean = False, Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse
			' wrap call to asynchronous variant
			Return EndDeleteDocuments(Command.DeleteDocumentsCommand(Me, context, New String() {pKey}, transactionId, embeddedTransaction, requestToken).Invoke(), commit, transactionId)
		End Function

        ''' <summary>
        ''' Runs a DeleteDocuments command synchronously.
        ''' </summary>
        ''' <param name="context">Context of the documents to delete.</param>
        ''' <param name="pKeys">List of PKeys of documents to be deleted.</param>
        ''' <param name="transactionId">Transaction id or EMPTY.</param>
        ''' <param name="commit">Specifies whether the transaction shall be commited.</param>
        ''' <param name="embeddedTransaction">Indicates whether the access is in embedded transaction mode.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <returns>Response of the server or an error response.</returns>
		Public Function DeleteDocuments(ByVal context As String, ByVal pKeys() As String, Optional ByVal transactionId As String = Nothing, Optional ByVal commit As Boolean = False, Optional ByVal embeddedTransaction As Boolean = False, Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse
			' wrap call to asynchronous variant
			Return EndDeleteDocuments(Command.DeleteDocumentsCommand(Me, context, pKeys, transactionId, embeddedTransaction, requestToken).Invoke(), commit, transactionId)
		End Function

        ''' <summary>
        ''' Runs a DoQuery command synchronously.
        ''' </summary>
        ''' <param name="queryDescriptor">Specifies the query.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <returns>Returns the data or an error code.</returns>
        Public Function DoQuery(ByVal queryDescriptor As QueryDescriptor, Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse
            ' wrap call to asynchronous variant
            Return DoQuery(queryDescriptor, False, requestToken)
        End Function

        ''' <summary>
        ''' Runs a DoQuery command synchronously.
        ''' </summary>
        ''' <param name="queryDescriptor">Specifies the query.</param>
        ''' <param name="countOnly">If TRUE only a count of matching rows is returned.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <returns>Returns the data or an error code.</returns>
        Public Function DoQuery(ByVal queryDescriptor As QueryDescriptor, ByVal countOnly As Boolean, Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse
            ' wrap call to asynchronous variant
            Return Command.DoQueryCommand(Me, queryDescriptor, Nothing, countOnly, requestToken).Invoke()
        End Function

        ''' <summary>
        ''' Runs a DoQuery command synchronously.
        ''' </summary>
        ''' <param name="queryDescriptor">Specifies the query.</param>
        ''' <param name="transactionId">Transaction id.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <returns>Returns the data or an error code.</returns>
        ''' <remarks>Normally, the transaction mode is immediately terminated by the server for security reasons.</remarks>
		Public Function DoQuery(ByVal queryDescriptor As QueryDescriptor, ByVal transactionId As String, Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse
			' wrap call to asynchronous variant
			Return DoQuery(queryDescriptor, transactionId, False, requestToken)
        End Function

        ''' <summary>
        ''' Runs a DoQuery command synchronously.
        ''' </summary>
        ''' <param name="queryDescriptor">Specifies the query.</param>
        ''' <param name="transactionId">Transaction id.</param>
        ''' <param name="countOnly">If TRUE only a count of matching rows is returned.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <returns>Returns the data or an error code.</returns>
        Public Function DoQuery(ByVal queryDescriptor As QueryDescriptor, ByVal transactionId As String, ByVal countOnly As Boolean, Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse
            ' wrap call to asynchronous variant
            Return Command.DoQueryCommand(Me, queryDescriptor, transactionId, countOnly, requestToken).Invoke()
        End Function

		''' <summary>
		''' Runs a DoQuery command synchronously.
		'''
		''' Differentiation by the forth parameter (i.e. polyvalent signature):
		''' <br/><code>String</code> pKey 
		''' <br/><code>String()</code> pKeys 
		''' <br/><code>System.Data.DataSet</code> dsQuery
		''' <br/><code>String</code> searchText
		''' </summary>
		''' <remarks>Argument types must not be generic.</remarks>
        ''' <param name="queryDescriptor">Specifies the query.</param>
		''' <param name="pKey">PKey of the document to attach, if any.</param>
		''' <param name="transactionId">Transaction id.</param>
		''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
		''' <returns>Returns the data or an error code.</returns>
        Public Function DoQuery(ByVal queryDescriptor As QueryDescriptor, ByVal pKey As String,
            ByVal transactionId As String, Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse

            ' The pKey becomes the VALUE of one NONE.PKEYEXACT filter item.
            Dim _conditionDescriptors = New List(Of FilterItemDescriptor) From {
                New FilterItemDescriptor("NONE.PKEYEXACT", "A", New Dictionary(Of String, String) From {
                                {"VALUE", pKey}})}
            Dim _vQueryDescriptor = queryDescriptor

            ' Three arguments resolve to the (QueryDescriptor, transactionId, requestToken)
            ' overload, so this call does not recurse. The new descriptor keeps the given firm,
            ' context, list items, table selectors, precondition and value list condition, but
            ' replaces the conditions with the single PKey filter.
            Return DoQuery(
                             New QueryDescriptor(_vQueryDescriptor.Firm, _vQueryDescriptor.Context, _conditionDescriptors, "A", True, _vQueryDescriptor.ListItems, _vQueryDescriptor.TableSelectors, _vQueryDescriptor.PreCondition, _vQueryDescriptor.ValueListCondition, False),
                             transactionId,
                             requestToken)

        End Function

        ''' <summary>
        ''' Runs a DoQuery command synchronously.
        ''' </summary>
        ''' <param name="queryDescriptor">Specifies the query.</param>
        ''' <param name="pKeys">List of PKeys of documents to attach.</param>
        ''' <param name="transactionId">Transaction id.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <returns>Returns the data or an error code.</returns>
        Public Function DoQuery(ByVal queryDescriptor As QueryDescriptor, ByVal pKeys() As String, ByVal transactionId As String, Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse

            ' The pKeys are turned into XML and passed as the single value of a NONE.PKEYS filter.
            Dim _pKeysfilter As String = StaticFilters.PKeysToXml(pKeys)
            Dim _conditionDescriptors = New List(Of FilterItemDescriptor) From {
                New FilterItemDescriptor("NONE.PKEYS", "A", New Dictionary(Of String, String) From {
                                {"VALUE", _pKeysfilter}})}
            Dim _vQueryDescriptor = queryDescriptor

            Return DoQuery(
                             New QueryDescriptor(_vQueryDescriptor.Firm, _vQueryDescriptor.Context, _conditionDescriptors, "A", True, _vQueryDescriptor.ListItems, _vQueryDescriptor.TableSelectors, _vQueryDescriptor.PreCondition, _vQueryDescriptor.ValueListCondition, False),
                             transactionId,
                             requestToken)

        End Function

        ''' <summary>
        ''' Runs a DoQuery command synchronously.
        ''' </summary>
        ''' <param name="targetContext">Targetcontext.</param>
        ''' <param name="dsQuery">Dataset.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <returns>Returns the resultset or an error code.</returns>
        Public Function DoQuery(ByVal targetContext As String, ByVal dsQuery As DataSet, Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse
            ' wrap call to asynchronous variant
            Return Command.DoQueryCommand(Me, targetContext, dsQuery, requestToken).Invoke()

        End Function

		''' <summary>
		''' Like the descriptor overload, but the descriptor is built from the current identity's
		''' firm and the given listPKey.
		''' </summary>
		Public Function DoQuery(ByVal targetContext As String, ByVal pKey As String, ByVal transactionId As String, ByVal listPKey As String, Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse

			Dim _conditionDescriptors = New List(Of FilterItemDescriptor) From {
					New FilterItemDescriptor("NONE.PKEYEXACT", "A", New Dictionary(Of String, String) From {
									{"VALUE", pKey}})}

			Return DoQuery(
							 New QueryDescriptor(_identity.Firm, targetContext, _conditionDescriptors, "A", True, listPKey,
												 Nothing, Nothing, Nothing, False),
							 transactionId,
							 requestToken)

		End Function

		''' <summary>
		''' Executes a query in the given context.
		''' </summary>
		''' <param name="targetContext">The target context.</param>
		''' <param name="pKeys">PKeys of documents to be attached.</param>
		''' <param name="transactionId">Transaction Id.</param>
		''' <param name="listPKey">PKey of a list to be used for sorting.</param>
        ''' <param name="requestToken">A token created with <see cref="CreateRequestToken"/></param>
        ''' <returns>Resultset dataset or error response;</returns>
        Public Function DoQuery(ByVal targetContext As String, ByVal pKeys() As String, ByVal transactionId As String,
            ByVal listPKey As String, Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse

            Dim _pKeysfilter As String = StaticFilters.PKeysToXml(pKeys)
            Dim _conditionDescriptors = New List(Of FilterItemDescriptor) From {
                New FilterItemDescriptor("NONE.PKEYS", "A", New Dictionary(Of String, String) From {
                                {"VALUE", _pKeysfilter}})}

			Return DoQuery(
			New QueryDescriptor(_identity.Firm, targetContext, _conditionDescriptors, "A", True, listPKey,
								 Nothing, Nothing, Nothing, False),
								 transactionId,
								 requestToken)

        End Function

		''' <summary>
		''' Finishes a CancelUpdate command.
		''' </summary>
		''' <param name="ar">The asynchronous command.</param>
		''' <returns>Response of the server or an error response.</returns>
		Public Function EndCancelUpdate(ByVal ar As IAsyncResult) As ServerResponse
			Return EndGenQuery(ar)
		End Function

		''' <summary>
		''' Finishes a CopyIntoFirm command.
		''' </summary>
		''' <param name="ar">The asynchronous command.</param>
		''' <returns>Response of the server or an error response.</returns>
		Public Function EndCopyIntoFirm(ByVal ar As IAsyncResult) As ServerResponse
			Return EndGenQuery(ar)
		End Function

		''' <summary>
		''' Finishes a CreateDocument command.
		''' </summary>
		''' <param name="ar">The asynchronous command.</param>
		''' <returns>Response (server- or client-) with the new document.</returns>
		Public Function EndCreateDocument(ByVal ar As IAsyncResult) As ServerResponse
			Return EndGenQuery(ar)
		End Function

		''' <summary>
		''' Finishes a DeleteDocument command.
		''' </summary>
		''' <param name="ar">The asynchronous command.</param>
		''' <returns>Response of the server or an error response.</returns>
		Public Function EndDeleteDocument(ByVal ar As IAsyncResult) As ServerResponse
			' A single-document delete completes through the same EndDeleteDocuments path as a
			' multi-document delete.
			Return EndDeleteDocuments(ar)
		End Function

    End Class

End Namespace
