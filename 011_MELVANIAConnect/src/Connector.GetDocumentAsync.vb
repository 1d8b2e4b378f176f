' Retrieves and updates documents over the connector's connection, with shorter overloads that
' fill in an empty transaction id or CancellationToken.None and pass on to one full-parameter
' method. Reads go through GetDocumentCoreAsync and become either a DataSet or an IDataDocument.
' Updates run the synchronous UpdateDocument on a task and then pass its result through
' ServerResponseValidation.
Imports System.Threading
Imports Lib02.Especially
Imports Lib02.Communication
Imports Lib02.Communication.ThinClient
Imports Lib02.Data
Imports Lib04
Imports MELVANIA.Core
Imports MELVANIA.Data
Imports MELVANIA.Diagnostics
Imports MELVANIA.Security


Partial Public Class Connector

#Region "Get Document"

	Public Async Function GetDocumentAsync(context As String, pkey As String, ct As CancellationToken) As Task(Of DataSet) Implements IConnector.GetDocumentAsync
		Return Await Me.GetDocumentAsync(context, pkey, String.Empty, ct)
	End Function

	Friend Async Function GetDocumentAsync(context As String, pkey As String, transactionId As String) As Task(Of DataSet)
		Return Await Me.GetDocumentAsync(context, pkey, transactionId, CancellationToken.None)
	End Function

	Friend Async Function GetDocumentAsync(context As String, pkey As String, transactionId As String, ct As CancellationToken) As Task(Of DataSet)

		' Only ArgumentException is caught; context and transaction id are attached to it, and
		' Throw rethrows it with the original stack trace.
		Try
			ArgumentValidation.ThrowIfNullOrEmpty(pkey, "pkey")

			Dim response = Await Me.GetDocumentCoreAsync(context, pkey, transactionId, ct)
			Return Connector.GetDataSet(response, context)

		Catch ex As ArgumentException
			ex.AddOrUpdateData("context", context)
			ex.AddOrUpdateData("transactionId", transactionId)
			Throw
		End Try

	End Function

#End Region

#Region "Get DataDocument"

	Public Async Function GetDataDocumentAsync(context As String, pkey As String, transactionId As String, cancellationToken As CancellationToken) As Task(Of IDataDocument) Implements IConnector.GetDataDocumentAsync

		' Unlike GetDocumentAsync, pkey is not checked here; the server response is checked before
		' the data document is built.
		Dim serverResponse = Await Me.GetDocumentCoreAsync(context, pkey, transactionId, cancellationToken)
		Connector.CheckServerResponse(serverResponse)

		Return Connector.TryCreateDataDocument(serverResponse, context)

	End Function

#End Region

#Region "Update Document"

	Public Async Function UpdateDocumentAsync(context As String, dataRow As DataRow, ct As CancellationToken) As Task(Of ServerResponse) Implements IConnector.UpdateDocumentAsync
		Return Await Me.UpdateDocumentAsync(context, dataRow, String.Empty, ct)
	End Function


	Public Async Function UpdateDocumentAsync(context As String, dataRow As DataRow, transactionId As String, ct As CancellationToken) As Task(Of ServerResponse) Implements IConnector.UpdateDocumentAsync

		Dim result As ServerResponse = Nothing

		' Because the Await sits inside the Using block, the request token is disposed only after
		' the update task has finished.
		Using reqToken As New Connector.RequestCancellationToken(Me.Connection, ct)
			' Wünschen wir eine Cancellation per Token, übergeben wir hier einen Request-CancellationToken mit Token.
			' Wunsch nur per Timeout? Dann Nothing übergeben.
			result = Await Task.Factory.StartNew(Function() Me.UpdateDocument(context, dataRow, transactionId, reqToken))
		End Using

		Return Me.ServerResponseValidation(result, ct)

	End Function


	Public Async Function UpdateDocumentAsync(dataDocument As IDataDocument, transactionId As String, cancellationToken As CancellationToken) As Task Implements IConnector.UpdateDocumentAsync
		' Only the document's main row is sent, and the ServerResponse from the update is
		' discarded.
		Await Me.UpdateDocumentAsync(dataDocument.Context, dataDocument.Data.MainRow, transactionId, cancellationToken)
	End Function

#End Region

#Region "Get Collections"

	Public Async Function GetAllK015ItemsAsync() As Task(Of DataSet)
		Return Await Me.GetAllK015ItemsAsync(CancellationToken.None)
	End Function

	Public Async Function GetAllK015ItemsAsync(ct As CancellationToken) As Task(Of DataSet)

		' Calls the collection query with the fixed key "P6.K015".
		Return Await Me.GetAllInfiItemsAsync("P6.K015", ct)

	End Function

#End Region

End Class
