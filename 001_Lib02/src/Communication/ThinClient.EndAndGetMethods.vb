Imports System.Globalization
Imports System.Reflection
Imports System.ServiceModel
Imports System.Threading
Imports Lib02.Common.Generic
Imports Lib02.Communication.IO.ContentStream
Imports Lib02.Communication.Service
Imports Lib02.Communication.Service.ContentStream
Imports Lib02.Security
Imports PatConstants
Imports Lib04.Common
Imports Lib04.Query
Imports System.Configuration
Imports Lib02.Communication.IO
Imports Lib04.Base

Imports System.Globalization.CultureInfo

Namespace Communication

Partial Public Class ThinClient : Implements IDisposable

	Public Function EndDeleteDocuments(ar As IAsyncResult) As ServerResponse
		Dim Commit As Boolean
		Dim transactionId As String

		Dim caller = TryCast(ar, AsyncGenQueryResult)

		If caller IsNot Nothing Then
			' Without an AsyncGenQueryResult, nothing is committed.
			Commit = caller.GetProperty(Of Boolean)("commit", False)
			transactionId = caller.GetProperty(Of String)("transactionId", String.Empty)
			caller = Nothing
		Else
			Commit = False
			transactionId = String.Empty
		End If

		Return EndDeleteDocuments(EndGenQuery(ar), Commit, transactionId)
	End Function

	Private Function EndDeleteDocuments(sr As ServerResponse, commit As Boolean, transactionId As String) As ServerResponse
		' The transaction is committed only when the delete returned without error, otherwise it
		' is rolled back. The commit
		' result is dropped and the delete response is passed on unchanged.
		If commit AndAlso Not String.IsNullOrEmpty(transactionId) Then EndTransaction(transactionId, sr Is Nothing OrElse sr.ServerErrorCode <> enumReturnCode.NoError)

		Return sr
	End Function


	Public Function EndDoQuery(ar As IAsyncResult) As ServerResponse
		Return EndGenQuery(ar)
	End Function

	Public Function EndExecuteActivityOnServer(ar As IAsyncResult) As Dictionary(Of String, Object)
		Return EndExecuteActivityOnServer(EndGenQuery(ar))
	End Function

	Private Function EndExecuteActivityOnServer(sr As ServerResponse) As Dictionary(Of String, Object)
		If sr IsNot Nothing AndAlso sr.FirstDocument IsNot Nothing AndAlso
		 sr.FirstDocument.Data IsNot Nothing AndAlso sr.ServerErrorCode = enumReturnCode.NoError Then
			Dim t As DataTable = sr.FirstDocument.Data.Tables("PARAMS")
			If t IsNot Nothing AndAlso t.Rows.Count > 0 Then
				Try
					' Any failure to convert execActivityParams is swallowed, so a bad value gives
					' the same Nothing as a server error.
					Return Lib04.Common.CommonFunctions.CommonFunctions.StringToDictionary(CStr(ColValue(t.Rows(0),
						"execActivityParams", Nothing, DataRowVersion.Current)))
				Catch
				End Try
			End If
		End If

		Return Nothing
	End Function

	Public Function EndGenQuery(ar As IAsyncResult) As ServerResponse
		Dim response As AsyncGenQueryResult
		response = TryCast(ar, AsyncGenQueryResult)

		' Returns Nothing when ar is of another type or has no result yet, for example after the
		' request was disposed. Every End method built on this one must allow for Nothing.
		If response Is Nothing OrElse response.Result Is Nothing OrElse response.Result.IsNull Then
			Return Nothing
		Else
			Return response.Result.Target
		End If
	End Function

	Public Function EndGetAppendix(ar As IAsyncResult) As ServerResponse
		Return EndGenQuery(ar)
	End Function

	Public Function EndGetDocument(ar As IAsyncResult) As ServerResponse
		Dim sr As ServerResponse

		sr = EndGenQuery(ar)

		' Wenn der Request aus irgendeinem Grund disposed wurde obwohl bereits Antwort vorlag (z.B.
		' beim QuerSchnellcheck), könnte sr Nothing sein.

		If sr IsNot Nothing Then
			Dim caller As AsyncGenQueryResult
			Dim context As String
			Dim pKey As String
			Dim serverDocuments As List(Of ServerDocument)

			' A non-Nothing sr means EndGenQuery found an AsyncGenQueryResult, so this cast cannot
			' fail.
			caller = CType(ar, AsyncGenQueryResult)
			context = caller.GetProperty(Of String)("context", String.Empty)
			pKey = caller.GetProperty(Of String)("pKey", String.Empty)

			serverDocuments = sr.GetDocuments(context)
			' contentRequired defaults to True here, as in the synchronous GetDocument.
			If caller.GetProperty(Of Boolean)("contentRequired", True) AndAlso sr.ServerErrorCode = enumReturnCode.NOERROR Then
				Dim ds As DataSet = If(serverDocuments.Count = 0,
										Nothing,
										serverDocuments(0).Data)
				Dim t As DataTable  = If(ds Is Nothing,
										Nothing,
										ds.Tables(serverDocuments(0).MainTablename))

				If t Is Nothing OrElse t.Rows.Count = 0 Then
					Return New ServerResponse(String.Format(
											My.Resources.Helper_.errMissingRecord, pKey, context))
				End If
			End If

			' The cache is written here on the asynchronous path, under the same key and lock as
			' the synchronous path, so either path can fill an entry the other reads.
			If caller.GetProperty(Of Boolean)("cacheable", False) Then
				Dim cacheableKey As String

				cacheableKey = GetCacheableKey(context, pKey)

				If serverDocuments IsNot Nothing AndAlso serverDocuments.Count > 0 Then
					SyncLock _cacheableDocuments
						_cacheableDocuments(cacheableKey) = serverDocuments(0)
					End SyncLock
				End If
			End If

			caller = Nothing
		End If

		Return sr
	End Function

	Public Function EndGetExtendedPatternSearchResult(ar As IAsyncResult) As ServerResponse
		Return EndGenQuery(ar)
	End Function

	Public Function EndGetAutoSuggestResult(ar As IAsyncResult) As ServerResponse
		Return EndGenQuery(ar)
	End Function

	Public Function EndGetFieldInfo(ar As IAsyncResult) As ServerResponse
		Return EndGenQuery(ar)
	End Function

	Public Function EndGetHistory(ar As IAsyncResult) As ServerResponse
		Return EndGenQuery(ar)
	End Function

	Public Function EndGetNGen(ar As IAsyncResult) As Lib02.Common.Generic.Response(Of String)
		Return GetNGen(EndGenQuery(ar))
	End Function

	Public Function EndGetRawDocument(ar As IAsyncResult) As ServerResponse
		Return EndGenQuery(ar)
	End Function

	Public Function EndGetSystemInfo(ar As IAsyncResult) As String
		Dim response As AsyncGenQueryResult

		response = TryCast(ar, AsyncGenQueryResult)
		If response Is Nothing OrElse response.Result Is Nothing OrElse response.Result.IsNull Then
			Return Nothing
		Else
			' The server sends this information in the error message field of the response, so
			' that is where it is read from.
			Return response.Result.Target.GetErrorMessage()
		End If
	End Function

	Public Function EndGetUniqueDBIdentifier(ar As IAsyncResult) As String
		Return EndGetSystemInfo(ar)
	End Function

	Public Function EndInitContext(ar As IAsyncResult) As ServerResponse
		Return EndGenQuery(ar)
	End Function

	Public Function EndInitQuery(ar As IAsyncResult) As ServerResponse
		Return EndGenQuery(ar)
	End Function


	Public Function EndInvoke(Of TResult)(ar As IAsyncResult) As TResult
		Dim response As AsyncResult(Of TResult)
		response = TryCast(ar, AsyncResult(Of TResult))

		If response Is Nothing OrElse response.Result Is Nothing OrElse response.Result.IsNull Then
			' For a value type TResult this gives its default, for example 0 or False, not a null.
			Return Nothing
		Else
			Return response.Result.Target
		End If
	End Function

	Public Function EndNewDocument(ar As IAsyncResult) As ServerResponse
		Return EndGenQuery(ar)
	End Function

	Public Function EndRemoveDBLock(ar As IAsyncResult) As ServerResponse
		Return EndGenQuery(ar)
	End Function

	<Obsolete("Use EndTransaction(...) As enumEndTransActionResult instead.", True)>
	Public Function EndTransaction(transactionId As String, rollback As Boolean, ensureFinishTransaction As Boolean) As Boolean
		' Obsolete with the error flag set, so calls do not compile. The Throw only guards
		' late-bound calls.
		Throw New NotImplementedException("Use EndTransaction(transactionId As String, rollback As Boolean) As enumEndTransactionResult instead..")
	End Function

	''' <summary>
	''' Beendet eine Transaktion.
	''' Wurde die Transaktion bereits beendet oder der Parameter rollback auf true gesetzt wird ein einmaliges Rollback ausgeführt.
	''' </summary>
	''' <param name="transactionId"></param>
	''' <param name="rollback">If true the last query of this transaction will be rolled back when executing this method the first time. Otherwise it will be committed.</param>
	''' <returns></returns>
	Public Function EndTransaction(transactionId As String, rollback As Boolean) As enumEndTransActionResult
		Return EndTransactionCore(transactionId, rollback, False)
	End Function

	''' <summary>
	''' Beendet alle Transaktionen desselben Benutzers.
	''' </summary>
	''' <param name="transactionId"></param>
	''' <param name="rollback">If true the last query of this transaction will be rolled back when executing this method the first time. Otherwise it will be committed.</param>
	Public Function EndAllTransactions(transactionId As String, rollback As Boolean) As enumEndTransActionResult
		Return EndTransactionCore(transactionId, rollback, True)
	End Function

	''' <summary>
	''' Beendet eine oder alle Transaktionen desselben Benutzers.
	''' Wurde die Transaktion bereits beendet oder der Parameter rollback auf true gesetzt wird ein einmaliges Rollback ausgeführt.
	''' </summary>
	''' <param name="transactionId"></param>
	''' <param name="rollback">If true the last query of this transaction will be rolled back when executing this method the first time. Otherwise it will be committed.</param>
	''' <param name="ensureFinishTransaction">If true make sure that the Execute Transaction Trigger's Stored Procedures work in the passed trans scope.</param>
	Private Function EndTransactionCore(transactionId As String, rollback As Boolean, ensureFinishTransaction As Boolean) As enumEndTransActionResult
		Dim parameters As DataSet
		Dim sr As ServerResponse

		parameters = New DataSet()
		DataFacadeRequest.AddServerParam(parameters, "TransId", GetType(String), transactionId)
		DataFacadeRequest.AddServerParam(parameters, "Rollback", GetType(Boolean), rollback)
		DataFacadeRequest.AddServerParam(parameters, "EnsureFinishTransaction", GetType(Boolean), ensureFinishTransaction)
		' The transaction id goes in both as parameter and as request transaction, so the call
		' runs in the scope it ends.
		sr = GenQuery("EndTransaction", "NONE", parameters, transactionId)

		If sr IsNot Nothing AndAlso sr.FirstDocument IsNot Nothing AndAlso sr.FirstDocument.Data IsNot Nothing AndAlso
			sr.ServerErrorCode = enumReturnCode.NoError Then
			Dim t As DataTable = sr.FirstDocument.Data.Tables("PARAMS")
			If t IsNot Nothing AndAlso t.Rows.Count > 0 Then
				' TransactionResult is read as a byte and cast to the enum. The fallback passed in
				' is UnknownTransactionId.
				Return CType(CByte(ColValue(t, 0,
									"TransactionResult", enumEndTransActionResult.UnknownTransactionId, DataRowVersion.Current)), enumEndTransActionResult)
			End If
		End If

		' No response, a server error or an empty PARAMS table all report UnknownTransactionId, so
		' a communication failure looks the same as an unknown id.
		Return enumEndTransActionResult.UnknownTransactionId
	End Function

	Public Function EndUpdateDocument(ar As IAsyncResult) As ServerResponse
		Return EndGenQuery(ar)
	End Function


	Public Function ExecuteActivityOnServer(execActivityName As String, parameters As Dictionary(Of String, Object),
	Optional ByVal requestToken As RequestToken = Nothing) As Dictionary(Of String, Object)
		Dim c As ThinClient.Command
		c = ThinClient.Command.ExecuteActivityOnServerCommand(Me, execActivityName, parameters, requestToken)
		' This synchronous form gives Nothing on a server error or an unreadable PARAMS value, the
		' same as EndExecuteActivityOnServer.
		Return EndExecuteActivityOnServer(c.Invoke())
	End Function


	Public ReadOnly Property Firms() As DataTable
		Get
			Return _firms
		End Get
	End Property

	Public ReadOnly Property FRMO() As DataSet
		Get
			Return _frmo
		End Get
	End Property

	''' <summary>
	''' Retrieves data from the X4 server using a query defined on the server.
	''' </summary>
	''' <param name="action">Context command name like BAU.QUERY, BAU.LST, etc.</param>
	''' <param name="context">Context name to pass.</param>
	''' <param name="data">What servier collects together with the parameters you pass.</param>
	''' <param name="mainRowCardinality">Expects all main rows return from server in given context in this main row cardinality. If it turns out in the returned data set that the retrieved main rows don't fulfill the cardinality setting, a <see cref="ServerResponse.enumServerErrorCode.SrvErrNoMetch">SrvErrNoMatch</see> (-2001) is returned and the server response does not contain any data. If cardinality is invalid like set to none or set to single and multiple rows qualified a <see cref="ServerResponse.enumServerErrorCode.nonAccidentalServerError">nonAccidentalServerError</see> (-1) is returned.</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Function GenQuery(action As String, context As String,
		Optional ByVal data As DataSet = Nothing,
		Optional ByVal transactionId As String = Nothing,
		Optional ByVal mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.single,
		Optional ByVal requestToken As RequestToken = Nothing) As ServerResponse
		Return GenQueryCore(action, context, data, transactionId, enumRequestPriority.normal, mainRowCardinality, requestToken)
	End Function

	Protected Function GenQueryCore(action As String, context As String, data As DataSet, transactionId As String,
	priority As enumRequestPriority, mainRowCardinality As ServerResponse.enumCardinality,
	requestToken As ThinClient.RequestToken) As ServerResponse
		Dim sr As ServerResponse
		Dim cData As DataSet
		Dim localPingTimer As PingTimer

		Dim attemptsLeft As Integer
		' The attempts left: 2 when auto-reconnect is enabled, otherwise 1. Each pass
		' through the loop takes one, whether it ended in a server response or in an exception
		' that is not a timeout or an abort.
		attemptsLeft = If(_enableAutoReconnect, 1, 0) + 1

		sr = Nothing
		localPingTimer = _pingTimer
		Do
			If localPingTimer IsNot Nothing Then localPingTimer.Restart()

			' A missing connection is opened here. If that fails, the call ends without consuming
			' an attempt.
			If (_serverConnection Is Nothing) AndAlso (OpenConnectionCore() Is Nothing) Then
				Return _genQueryCoreFailureResult
			ElseIf _connectionState.Value <> enumReturnCode.NoError Then
				Return New ServerResponse(Nothing, Nothing, Nothing) With {.ServerErrorCode = _connectionState.Value}
			End If

			' Da GenQuery asynchron aufgerufen werden kann lokale Kopie dieser Daten mitnehmen
            cData = data?.Copy()

            With _serverConnection.Session
				Using clientProtocol As New Protocol(.SessionId, _serverConnection.CultureInfo)
					Dim reqRes As ReqRes
					reqRes = New ReqRes(New Globalization.CultureInfo(_cultureInfo), _lan, _workstation)
					reqRes.Request.AddQuery(_identity.Firm, context, action, transactionId, cData)
                    ' BeginRequest runs only when a token was passed. Its result also decides
                    ' whether the token's timeout is applied and whether EndRequest is called in
                    ' the Finally block.
                    Dim useRequestToken As Boolean = requestToken IsNot Nothing AndAlso requestToken.BeginRequest(Me, clientProtocol)

                    Try
						'- to suppress potential return of DataRelation QueryDescriptor('s): 
						Dim serRequest As DataSet

						serRequest = reqRes.Request.Result(.DataRepresentationMode)

						clientProtocol.Headers.Priority = priority

						If useRequestToken Then
							clientProtocol.Headers.MillisecondsTimeout = requestToken.TimeoutMilliseconds
						End If

						' The request is protected with the client protocol it travels in, so it
						' has to be fully built before this point.
						clientProtocol.Parameters("Request") = DataProtector.Protect(clientProtocol, serRequest)

						Using serviceProtocol As Protocol = _serverConnection.GenQuery(clientProtocol)
							sr = New ServerResponse(clientProtocol, serRequest, serviceProtocol, mainRowCardinality) With {.Reconnected = _enableAutoReconnect AndAlso attemptsLeft < 2}

							attemptsLeft -= 1

							Select Case sr.ServerErrorCode
								Case enumReturnCode.CommFailed
									' connection close must be handled through server error anymore to avoid deadlock
									Reconnect()

									' A failed connection is retried only while attempts remain
									' and the request token, if one is used, has not been aborted.
									' Continue Do still runs the Finally block, so EndRequest is
									' called once for every attempt, not once per call.
									If attemptsLeft > 0 AndAlso (Not useRequestToken OrElse Not requestToken.Aborted) Then Continue Do

								Case enumReturnCode.NoConnection

									If attemptsLeft > 0 AndAlso (Not useRequestToken OrElse Not requestToken.Aborted) Then Continue Do
							End Select

							' Every other error code, NoError included, goes back unchanged. Only
							' CommFailed and NoConnection can lead to a retry.
							Return sr
						End Using

					Catch ex As Exception
                        Dim lastException As Global.System.Exception

						lastException = ex

						' The reconnect runs before the exception is sorted, so a timeout or an
						' abort that arrives as a CommunicationException still leaves a fresh
						' connection for the next request.
						If TypeOf lastException Is CommunicationException Then Reconnect()

						If TypeOf lastException Is TimeoutException Then
							' A timeout is never retried, even when attempts remain. The shared
							' timeout result goes back to the caller.
							sr = _genQueryCoreTimeoutResult

							Return _genQueryCoreTimeoutResult

						ElseIf useRequestToken AndAlso requestToken.Aborted Then
							sr = _genQueryCoreAbortedResult

							Return _genQueryCoreAbortedResult
						Else
							' Any other exception uses up an attempt and falls through to Loop
							' While. With auto-reconnect it is retried once, otherwise the shared
							' failure result is returned.
							sr = Nothing

							attemptsLeft -= 1
						End If

					Finally
						' EndRequest runs on every exit from the attempt: return, retry or
						' exception. It gets the response, or the shared failure result when there
						' is none, plus the attempts left. That is why sr is set to the timeout or
						' abort result before those are returned.
						If useRequestToken Then requestToken.EndRequest(If(sr, _genQueryCoreFailureResult), attemptsLeft)
					End Try
				End Using
			End With

        Loop While attemptsLeft > 0

        ' Reached only when every attempt ended in a retryable exception.
        Return _genQueryCoreFailureResult
	End Function

	Public Function GetAppendix(context As String, pKey As String,
		Optional ByVal includeAppendixLists As Boolean = False,
		Optional ByVal requestToken As ThinClient.RequestToken = Nothing) As ServerResponse

		Dim c As ThinClient.Command
		c = ThinClient.Command.GetAppendixCommand(Me, context, pKey, includeAppendixLists, requestToken)
		Return c.Invoke()
	End Function

	Private Function GetCacheableKey(context As String, pKey As String) As String
		' vbBack joins the two parts, so ("ART", "42") becomes "ART" & vbBack & "42". A Nothing
		' pKey joins as an empty string, so Nothing and "" share one cache entry.
		Return String.Join(vbBack, {context, pKey})
	End Function

	Public Function GetContextInfo(context As String) As ContextInfo
		Dim contextInfoItem As Object

		contextInfoItem = Nothing
		' The dictionary can hold a DataRow for a context not yet loaded. That row is handed on to
		' the new ContextInfo.
		If _contexts.TryGetValue(context, contextInfoItem) AndAlso TypeOf contextInfoItem Is ContextInfo Then
			' A copy is returned, so callers cannot change the cached ContextInfo.
			Return DirectCast(contextInfoItem, ContextInfo).Copy()
		Else
			Dim contextInfo As ContextInfo

			' This makes two synchronous server calls, InitContext and InitQuery.
			contextInfo = New ContextInfo(context, TryCast(contextInfoItem, DataRow),
										InitContext(context, Nothing), InitQuery(context, Nothing, Nothing))

			' Only a context without errors replaces the entry, so a failed context is loaded
			' again on the next call.
			If String.IsNullOrEmpty(contextInfo.ContextErrorMessage) AndAlso string.IsNullOrEmpty(contextInfo.QueryErrorMessage) Then _contexts(context) = contextInfo

			Return contextInfo.Copy()
		End If
	End Function

	''' <summary>
	''' Retrieves a document from the server.
	''' If required to retrieve a document in embedded transaction, make sure the the context command query
	''' implements an <see cref="Lib04.Query.QueryDescriptor_X4">extension method GC_QUERY with a P.TransId
	''' parameter</see>. This ensures that rollback of the embedded transaction won't leave inconsistant
	''' locking information after releasing the document.
	''' </summary>
	''' <param name="context"></param>
	''' <param name="pKey"></param>
	''' <param name="transactionId"></param>
	''' <param name="mainRowCardinality">Expects all main rows return from server in given context in this main row cardinality. If it turns out in the returned data set that the retrieved main rows don't fulfill the cardinality setting, a <see cref="ServerResponse.enumServerErrorCode.SrvErrNoMetch">SrvErrNoMatch</see> (-2001) is returned and the server response does not contain any data. If cardinality is invalid like set to none or set to single and multiple rows qualified a <see cref="ServerResponse.enumServerErrorCode.nonAccidentalServerError">nonAccidentalServerError</see> (-1) is returned.</param>
	''' <param name="cacheable">Ensures that the returned document can be retrieved next time from cache.</param>
	''' <param name="contentRequired">Verifies that at least one main row in the selected dataset is returned. This verification is done by default without respecting the context header's cardinality settings. If the selected result is required to contain no rows, set contentRequired to false. If the selected result is required to contain more than one row, set the context header setting "mainRowCardinality" to "multiple".</param>
	''' <returns></returns>
	Public Function GetDocument(context As String, pKey As String,
		Optional ByVal transactionId As String = Nothing,
		Optional ByVal embeddedTransaction As Boolean = False,
		Optional ByVal mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.single,
		Optional ByVal cacheable As Boolean = False,
		Optional ByVal suppressDoEvents As Boolean = False,
		Optional ByVal contentRequired As Boolean = True,
		Optional ByVal requestToken As ThinClient.RequestToken = Nothing) As ServerResponse
		' Server parameters are created only for an embedded transaction. Otherwise Nothing is
		' passed.
		Return GetDocument(context, pKey, If(
			embeddedTransaction, New ServerParameterCollection.GetDocumentParameterCollection(embeddedTransaction
			), Nothing),
			transactionId, mainRowCardinality, cacheable, suppressDoEvents, contentRequired, requestToken)
	End Function

	''' <summary>
	''' Retrieves a document from the server.
	''' </summary>
	''' <param name="context"></param>
	''' <param name="pKey"></param>
	''' <param name="serverParameters"></param>
	''' <param name="transactionId"></param>
	''' <param name="mainRowCardinality">Expects all main rows return from server in given context in this main row cardinality. If it turns out in the returned data set that the retrieved main rows don't fulfill the cardinality setting, a <see cref="ServerResponse.enumServerErrorCode.SrvErrNoMetch">SrvErrNoMatch</see> (-2001) is returned and the server response does not contain any data. If cardinality is invalid like set to none or set to single and multiple rows qualified a <see cref="ServerResponse.enumServerErrorCode.nonAccidentalServerError">nonAccidentalServerError</see> (-1) is returned.</param>
	''' <param name="cacheable">Ensures that the returned document can be retrieved next time from cache.</param>
	''' <param name="contentRequired">Verifies that at least one main row in the selected dataset is returned. This verification is done by default without respecting the context header's cardinality settings. If the selected result is required to contain no rows, set contentRequired to false. If the selected result is required to contain more than one row, set the context header setting "mainRowCardinality" to "multiple".</param>
	''' <returns></returns>
	Public Function GetDocument(context As String, pKey As String, serverParameters As ServerParameterCollection,
		Optional ByVal transactionId As String = Nothing,
		Optional ByVal mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.single,
		Optional ByVal cacheable As Boolean = False,
		Optional ByVal suppressDoEvents As Boolean = False,
		Optional ByVal contentRequired As Boolean = True,
		Optional ByVal requestToken As ThinClient.RequestToken = Nothing) As ServerResponse
		Dim serverDocuments As List(Of ServerDocument)
		Dim cacheableKey As String
		Dim c As ThinClient.Command

		cacheableKey = Nothing
		If cacheable Then
			cacheableKey = GetCacheableKey(context, pKey)

			SyncLock _cacheableDocuments
				' A cache hit returns the stored document straight away. The transaction id,
				' cardinality, content check and request token are not applied, and no server call
				' is made.
				If _cacheableDocuments.ContainsKey(cacheableKey) Then Return _cacheableDocuments(cacheableKey)
			End SyncLock
		End If

		c = ThinClient.Command.GetDocumentCommand(Me, context, pKey, transactionId, serverParameters,
											mainRowCardinality, requestToken)

		Dim sr As ServerResponse

		If suppressDoEvents Then
			' ResumeDoEvents runs in Finally, so DoEvents is restored even when the call throws.
			Try
				GUIActions.SuspendDoEvents()
				sr = c.Invoke()
			Finally
				GUIActions.ResumeDoEvents()
			End Try
		Else
			sr = c.Invoke()
		End If

		' Rows are checked only when the server reports NOERROR. SrvErrNoUniqueMatch goes back
		' without caching. Other error codes fall through to the cache step.
		If contentRequired Then
			If sr.ServerErrorCode = enumReturnCode.NOERROR Then
				Dim ds As DataSet
				Dim t As DataTable

				serverDocuments = sr.GetDocuments(context)
				ds = If(serverDocuments.Count = 0,
										Nothing,
										serverDocuments(0).Data)
				t = If(ds Is Nothing,
										Nothing,
										ds.Tables(serverDocuments(0).MainTablename))

				If t Is Nothing OrElse t.Rows.Count = 0 Then
					' An empty main table is turned into SrvErrNoMatch with a formatted message,
					' and that response is never cached.
					Return New ServerResponse(String.Format(
											My.Resources.Helper_.errMissingRecord, pKey, context), enumReturnCode.SrvErrNoMatch)
				End If
			ElseIf sr.ServerErrorCode = enumReturnCode.SrvErrNoUniqueMatch Then
				Return sr
			End If
		End If

		' Only the first document for the context is cached, under the same key as the lookup. A
		' later successful call overwrites it.
		If cacheable Then
			serverDocuments = sr.GetDocuments(context)

			If serverDocuments IsNot Nothing AndAlso serverDocuments.Count > 0 Then
				SyncLock _cacheableDocuments
					_cacheableDocuments(cacheableKey) = serverDocuments(0)
				End SyncLock
			End If
		End If

		Return sr
	End Function

	Public Function GetExtendedPatternSearchResult(context As String, text As String, maxCount As String) As ServerResponse
		Dim c As ThinClient.Command

		c = ThinClient.Command.GetExtendedPatternSearchResultCommand(Me, context, text, maxCount, Nothing)
		Return c.Invoke()
	End Function

	''' <summary>
	''' Retrieves the result of an auto-suggest search task on server.
	''' </summary>
	''' <param name="contexts"></param>
	''' <param name="text"></param>
	''' <param name="startIndex">Optional: default=0 / start idx for listing search result (only in combination with optional parameter text)</param>
	''' <param name="maxCount">Optional: default=0 / Maximum number of returned entries (only in combination with optional parameter text)</param>
	''' <param name="orderByLastModified">Optional: default=False order by last changedate/time for LMV updates of R.Hist.Last etf.</param>
	''' <returns></returns>
	Public Function GetAutoSuggestResult(contexts() As String, text As String,
	Optional ByVal startIndex As Integer = 0,
	Optional ByVal maxCount As Integer = 0,
	Optional ByVal orderByLastModified As Boolean = False) As ServerResponse
		Dim c As ThinClient.Command
		' Start index and maximum count are sent as strings. A value of 0 keeps the defaults.
		c = ThinClient.Command.GetAutoSuggestResultCommand(Me, contexts, text, startIndex.ToString(),
		maxCount.ToString(), orderByLastModified, Nothing)
		Return c.Invoke()
	End Function

	''' <summary>
	''' Retrieves the field information legend for a given context and fields on client.
	''' </summary>
	''' <param name="baseContext">name of the parent base context </param>
	''' <param name="infoContext">name of the information context to collect information about</param>
	''' <param name="basePKey">optional: primary key of requested parent record</param>
	''' <param name="qmode">optional: query mode of the selected information (default: DESC / possible: DESC, EXT)</param>
	''' <param name="infoCondParam">optional: individual condition parameter (default: C_UC.[infoContext])</param>
	''' <returns></returns>
	Public Function GetFieldInfo(baseContext As String, infoContext As String,
	Optional ByVal basePKey As String = Nothing,
	Optional ByVal qMode As String = "DESC",
	Optional ByVal infoCondParam As String = Nothing,
	Optional ByVal requestToken As ThinClient.RequestToken = Nothing) As ServerResponse
		Dim c As ThinClient.Command
		c = ThinClient.Command.GetFieldInfoCommand(Me, baseContext, infoContext, basePKey, qMode, infoCondParam,
		requestToken)
		Return c.Invoke()
	End Function


	Public Function GetHistory(context As String, pKey As String, Optional requestToken As ThinClient.RequestToken = Nothing) As ServerResponse
		Dim c As ThinClient.Command
		c = ThinClient.Command.GetHistoryCommand(Me, context, pKey, requestToken)
		Return c.Invoke()
	End Function

	Public Function GetMiningServiceInfo(Optional ByVal requestToken As ThinClient.RequestToken = Nothing) As ServerResponse
		Dim c As ThinClient.Command
		c = ThinClient.Command.GetMiningServiceInfoCommand(Me, requestToken)
		Return c.Invoke()
	End Function

	''' <summary>
	''' Get a NGen-value for a certain numerical column.
	''' </summary>
	''' <param name="context">The name of an object container or a short context or a context command.</param>
	''' <param name="columnName">The table and column name. The table name is optional if it is, exlusively, the logical main/object table name.</param>
	''' <param name="qMode">The query mode codes, pass 'ADD' or 'ADDRL' (for records except administrative ones with ID &lt; 10000 if object table). If the query mode code begins with 'ADD', the 'A' suffix is replaced with 'S' (single transaction / no roll back).</param>
	''' <param name="forceQMode">Force numbering even if 'qMode' is 'CHECK'. Otherwise, in 'CHECK' mode, the current possible NGen-value is simply retrieved without modifying the related counter value.</param>
	''' <param name="tableName">The table in which is the numeric id column about which NGen-value is required.</param>
	''' <param name="requestToken">Beinhaltet ein RequestToken ist im Falle einer Ausnahme die Abarbeitung serverseitig obsolet, da das Ergebnis keinem Client mehr zugestellt wird und daher erst gar nicht gestartet werden muss.</param>
	''' <returns>The NGen-value.</returns>
	Public Function GetNGen(context As String, columnName As String, Optional ByVal qMode As String = Nothing, Optional ByVal forceQMode As Boolean = False, Optional ByVal tableName As String = Nothing, Optional ByVal requestToken As RequestToken = Nothing) As Response(Of String)
		Dim c As ThinClient.Command

		c = ThinClient.Command.GetNGenCommand(Me, context, columnName, tableName, qMode, forceQMode,
											requestToken)

		Return GetNGen(c.Invoke())
	End Function

	Private Function GetNGen(sr As ServerResponse) As Response(Of String)
		If sr Is Nothing Then Return New Global.System.Exception("Serverresponse does not contain requested NGen-Value.")

		' An empty error message means success. Any other message is treated as failure.
		Dim msg As String = sr.GetErrorMessage()

        If String.IsNullOrEmpty(msg) Then
            Dim doc As ServerDocument
            Dim ds As DataSet
            Dim t As DataTable

            doc = sr.GetFirstDocumentOf("PS.NGEN", True)
            ds = If(doc IsNot Nothing, doc.Data, Nothing)
            t = If(ds IsNot Nothing, ds.Tables("NGEN"), Nothing)

            ' The value is the first column of the first NGEN row, converted to a string. The
            ' Response(Of String) wraps the string when this is returned.
            If t IsNot Nothing AndAlso t.Rows.Count > 0 Then Return CStr(ColValue(t.Rows(0), 0, Nothing, DataRowVersion.Current))

            msg = "Serverresponse does not contain requested NGen-Value."
        End If

        ' The failure message is the error message and ServerExceptionInfo, joined with CRLF.
        Return New Global.System.Exception(String.Join(vbCrLf, msg, sr.ServerExceptionInfo))
	End Function


	Public Function GetPublicFirmInfos(firm As String) As ThinClient.PublicFirmInfos
		Dim serverConnection As ServerConnection

		serverConnection = Nothing

		Try
			Dim clientProtocol As Protocol
			Dim serviceProtocol As Protocol

			clientProtocol = New Protocol(True)
			' Uses the open connection if there is one, otherwise a temporary one that only this
			' call owns.
			serverConnection = If(_serverConnection, _fnCreateServerConnection.Invoke())

			clientProtocol.Headers.Firm = firm
			clientProtocol.Headers("GetPublicFirmInfos") = True

			serviceProtocol = serverConnection.InitService(clientProtocol)


			' MULChars falls back to an empty array and RetypePasswordRecommended to False when
			' the server omits them.
			Return New ThinClient.PublicFirmInfos(CType(
			serviceProtocol.Headers("MULChars", New Char() {}), Char()),
				CBool(serviceProtocol.Headers("RetypePasswordRecommended", False)))

		Catch
			' Any exception, including a failure to create the connection, gives Nothing.
			Return Nothing

		Finally
			' Only a connection created in this call is disposed. A shared connection stays open.
			If _serverConnection Is Nothing AndAlso serverConnection IsNot Nothing Then serverConnection.Dispose()
		End Try
	End Function

	Public Function GetRawDocument(context As String, Optional ByVal pKey As String = Nothing,
		Optional ByVal mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.multi,
		Optional ByVal suppressDoEvents As Boolean = False,
		Optional ByVal requestToken As ThinClient.RequestToken = Nothing) As ServerResponse
		Dim c As ThinClient.Command
		Dim sr As ServerResponse

		c = ThinClient.Command.GetRawDocumentCommand(Me, context, pKey, mainRowCardinality, requestToken)
		If suppressDoEvents Then
			Try
				GUIActions.SuspendDoEvents()
				sr = c.Invoke()
			Finally
				GUIActions.ResumeDoEvents()
			End Try
		Else
			sr = c.Invoke()
		End If

		Return sr
	End Function

	Public Function GetServerInfo(Optional ByVal requestToken As RequestToken = Nothing) As String
		Dim c As ThinClient.Command
		Dim sr As ServerResponse

		c = ThinClient.Command.GetServerInfoCommand(Me, requestToken)
		sr = c.Invoke()

		' As with the asynchronous form, the information arrives in the error message field.
		' Nothing comes back only when there is no response.
		Return If(sr Is Nothing, Nothing, sr.GetErrorMessage())
	End Function

	Public Function GetDBConnectionString(Optional ByVal requestToken As RequestToken = Nothing) As String
		Dim c As ThinClient.Command
		Dim sr As ServerResponse

		c = ThinClient.Command.GetDBConnectionStringCommand(Me, requestToken)
		sr = c.Invoke()

		Return If(sr Is Nothing, Nothing, sr.GetErrorMessage())
	End Function

	''' <summary>
	''' Get a unique 32-character-ID in a native environment
	''' </summary>
	''' <remarks></remarks>
	Public Function GetUniqueDBIdentifier(Optional ByVal requestToken As RequestToken = Nothing) As String
		Dim c As ThinClient.Command
		Dim sr As ServerResponse

		c = ThinClient.Command.GetUniqueDBIdentifier(Me, requestToken)
		sr = c.Invoke()

		Return If(sr Is Nothing, Nothing, sr.GetErrorMessage())
	End Function

	''' <param name="context">If null, all records deklarations will be returned. 
	''' Otherwise only records for given object type will be returned where context
	''' is it's object type name or alias.</param>
	''' <returns></returns>
	Public Function GetRecordStructure(context As String) As DataSet
		Dim response As Protocol
		Dim parameter As DataSet
		Dim dtTD As DataTable

		' No connection is opened here. _serverConnection must already exist, and the culture is
		' always de-DE, whatever the client culture is.
		response = New Protocol(_serverConnection.Session.SessionId, "de-DE")

		parameter = New DataSet()
		dtTD = parameter.Tables.Add("tabTemplatedevelop")
		For Each col As String In {"CMD", "CONTEXT", "FIRM", "CULTURE"}
			dtTD.Columns.Add(col)
		Next
		' The values follow the column order CMD, CONTEXT, FIRM, CULTURE. A Nothing context asks
		' for all record declarations.
		dtTD.LoadDataRow(New Object(3) {"GETSTRUCTURE", context, _identity.Firm, "de-DE"}, True)
		response.Parameters("Request") = DataProtector.Protect(response, parameter)

		response = _serverConnection.GetRecordStructure(response)

		If response Is Nothing Then
			Return Nothing
		Else
			Dim rs As DataSet
			Dim drel As DataRelation
			Dim relTables As DataTable()
			Dim t As DataTable

			' The first response parameter holds the protected result DataSet.
			rs = CType(DataProtector.Unprotect(response, CStr(response(0)), GetType(DataSet)), DataSet)

			drel = rs.Relations("relDocumentsToTargets")

			If drel IsNot Nothing Then
				relTables = New DataTable() {drel.ParentTable, drel.ChildTable}

				' Problem einer Merge-Conflict-Exception, wenn eine der mit diesem Relation verbundenen Tabellen
				' mit einer anderen Datenquelle gemerged wird.
				For Each t In relTables
					' Keys and constraints are cleared and the relation is removed before the
					' tables. A DataTable that still takes part in a relation or constraint cannot
					' be removed from its DataSet.
					t.PrimaryKey = Nothing
					t.Constraints.Clear()
				Next

				rs.Relations.Remove(drel)

				For Each t In relTables
					rs.Tables.Remove(t)
				Next
			End If

			Return rs
		End If
	End Function

	Public Function GetResourceInfo(context As String, pKey As String) As Response(Of ResourceInfo)
		Dim objectTypeId As ObjectTypeId
		' A context that does not convert to an ObjectTypeId gives Nothing, which is reported as
		' an invalid context.
		objectTypeId = CType(context, ObjectTypeId)

		If objectTypeId Is Nothing Then
			' Argument errors are returned inside the Response, not thrown.
			Return New ArgumentNullException("context", GetType(ThinClient).FullName & ".GetResourceInfo(): " & "context not valid: '" & context & "'.")
		ElseIf String.IsNullOrEmpty(pKey) Then
			Return New ArgumentNullException("pKey", GetType(ThinClient).FullName & ".GetResourceInfo(): " & "pKey MUST NOT be null.")
		Else
			Return GetResourceInfo(objectTypeId, pKey)
		End If
	End Function

	Public Function GetResourceInfo(objectTypeId As ObjectTypeId, objectId As String) As Response(Of ResourceInfo)
		' Only resource object types are supported. Any other type returns a
		' NotSupportedException.
		If TypeOf objectTypeId Is ObjectTypeId.Resource Then
			Return GetResourceInfo(CType(objectTypeId, ObjectTypeId.Resource), objectId)
		Else
			Return New NotSupportedException("GetResourceInfo not supported for given objectTypeId: '" & objectTypeId.ToString() & "'")
		End If
	End Function

	''' <summary>
	''' Get the RessourceInfo via Read-Function in ResourceInfoCollectionImpl
	''' </summary>
	''' <param name="objectTypeId">Id Enum for Ressource</param>
	''' <param name="objectId">Ressource</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function GetResourceInfo(objectTypeId As ObjectTypeId.Resource, objectId As String) As Response(Of ResourceInfo)
		Dim ri As ResourceInfo
		' li - lock info 
		Dim li As New ArrayList()

		ri = ResourceInfo.ResourceInfoCollectionImpl.ResourceInfo(_identity.Firm,
																				objectTypeId,
																				objectId,
																				li,
		Function(currentFirm As String, currentObjectTypeId As ObjectTypeId.Resource, currentObjectId As String) As ResourceInfo
			Dim qd As QueryDescriptor
			Dim sr As ServerResponse
			Dim doc As ServerDocument
			Dim ds As DataSet
			Dim t As DataTable
			Dim r As DataRow

			qd = ResourceInfo.CreateQueryDescriptor(currentFirm, currentObjectTypeId, currentObjectId)
			sr = DoQuery(qd, CType(Nothing, RequestToken))

			If sr Is Nothing OrElse sr.ServerErrorCode <> enumReturnCode.NoError Then
				Return Nothing
			Else
				doc = sr.FirstDocument
				ds = If(doc Is Nothing, Nothing, doc.Data)
				t = If(ds Is Nothing, Nothing, ds.Tables("LISTING"))
				r = If((t Is Nothing) OrElse t.Rows.Count = 0, Nothing, t.Rows(0))
				Return New ResourceInfo(_identity.Firm, r)
			End If
		End Function
																				)

		' A Nothing result is reported as a missing record for the object id and type.
		If ri Is Nothing Then
			Return New Global.System.Exception(String.Format(My.Resources.Helper_.errMissingRecord,
																	objectId, objectTypeId.ToString()))
		Else
			Return ri
		End If
	End Function

	''' <summary>
	''' Get the fixed ressource info
	''' </summary>
	''' <param name="context">Ressource</param>
	''' <param name="ds"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function GetResourceInfo(context As String, ds As DataSet) As Response(Of ResourceInfo)
		If TypeOf CType(context, ObjectTypeId) Is ObjectTypeId.Resource Then
			' Built from the DataSet passed in, with no server call.
			Return New ResourceInfo(_identity.Firm, context, ds)
		Else
			Return New NotSupportedException("GetResourceInfo not supported for given context: '" & context & "'")
		End If
	End Function


	Public Function GetResourceProvider(storageItem As IO.StorageInfo.StorageItem, info As ResourceInfo,
	 Optional ByVal dbObjectReader As Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As Action(Of Byte()) = Nothing) As Response(Of ResourceProvider)

		Dim connection As ServerConnection = Nothing
		Dim args As KeyValuePair(Of String, Object)() = {
			New KeyValuePair(Of String, Object)(
			"storageItem", storageItem),
			New KeyValuePair(Of String, Object)(
			"info", info)
		}

		' storageItem and info are checked in order, and the first Nothing is returned as an
		' ArgumentNullException.
		For i As Integer = 0 To args.Length - 1
			If args(i).Value Is Nothing Then
				Dim argName As String
				argName = args(i).Key
				Return New ArgumentNullException(argName, GetType(ThinClient).FullName & ".GetResourceProvider(): " & argName & " MUST NOT be null.")
			End If
		Next

		' The connection is fixed here. The provider's factory always returns this instance, which
		' may be Nothing, and never a later reconnected one.
		connection = If(_serverConnection,
													   OpenConnectionCore())

		Return ResourceProvider.CreateResourceProvider(If(connection Is Nothing, Nothing, connection.Session.SessionId),
														_identity.User, storageItem, info,
														Function() connection,
														dbObjectReader, dbObjectWriter)
	End Function

	Public Function GetResourceProvider(info As ResourceInfo, Optional ByVal dbObjectReader As Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As Action(Of Byte()) = Nothing) As Response(Of ResourceProvider)
		If info Is Nothing Then
			Return New ArgumentNullException("info", GetType(ThinClient).FullName & ".GetResourceProvider(): " & "info MUST NOT be null.")
		Else
			' Unlike the storage item overload, the factory looks up the connection on each call
			' and opens it if needed. If that fails, it returns the shared not-connected
			' exception.
			Return ResourceProvider.CreateResourceProvider(_identity.User, _lan, _workstation, info,
														   Function()
                                                               If _serverConnection Is Nothing AndAlso OpenConnectionCore() Is Nothing Then
                                                                   Return _notConnectedException
                                                               Else
                                                                   Return _serverConnection
                                                               End If
					End Function,
					dbObjectReader,
					dbObjectWriter)
		End If
	End Function

	Public Function GetResourceProvider(objectTypeId As ObjectTypeId, objectId As String, Optional ByVal dbObjectReader As Func(Of Byte()) = Nothing, Optional ByVal dbObjectWriter As Action(Of Byte()) = Nothing) As Response(Of ResourceProvider)
		If objectTypeId Is Nothing Then
			Return New ArgumentNullException("objectTypeId", GetType(ThinClient).FullName & ".GetResourceProvider(): " & "objectTypeId MUST NOT be null.")
		ElseIf String.IsNullOrEmpty(objectId) Then
			Return New ArgumentNullException("objectId", GetType(ThinClient).FullName & ".GetResourceProvider(): " & "objectId MUST NOT be null.")
		ElseIf TypeOf objectTypeId Is ObjectTypeId.Resource Then
			Dim re As Response(Of ResourceInfo)

			re = GetResourceInfo(objectTypeId, objectId)

			' A failed resource lookup is passed on as it is, and no provider is created.
			If re.Failure Is Nothing Then
				Dim rp As Response(Of ResourceProvider)

				rp = GetResourceProvider(re.Success, dbObjectReader, dbObjectWriter)
				' A provider obtained by type and id is reset to not being a private working copy.
				If rp.Success IsNot Nothing Then rp.Success.ResetIsPrivateWorkingCopy()

				Return rp
			Else
				Return re.Failure
			End If
		Else
			Return New NotSupportedException("GetResourceProvider not supported for given objectTypeId: '" & objectTypeId.ToString() & "'")
		End If
	End Function
End Class

End Namespace
