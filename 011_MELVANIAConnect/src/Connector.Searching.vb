' Runs document searches and creates new documents against the server connection, turning each
' server response into typed results. A search flows through SearchCoreAsync, which queries once
' and, only when that response is not valid and the request asks for Oracle Text, queries again
' with an OracleTextSearchRequest built from the original; the "PS.LIST" data set of the final
' response is then read. The generic SearchAsync builds one result per row of the "LISTING" table
' through the caller's factory, enriches it, and lets its processing handler run before adding it.
' Document creation adapts the connection's Begin/End pair into a task, validates the response and
' post-processes it.
Imports System.Collections.ObjectModel
Imports System.Data
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports System.Threading.Tasks
Imports MELVANIA.Connect.Requests
Imports MELVANIA.Connect.Searching
Imports MELVANIA.Data
Imports MELVANIA.Data.Mining
Imports Lib02.Communication
Imports Lib02.Communication.ThinClient

Partial Public Class Connector

#Region " Methods "

  ''' <summary>
  '''   Searches documents asyncronously
  ''' </summary>
  ''' <param name="searchRequest">The search request</param>
  ''' <param name="cancellationToken">A cancellation token</param>
  ''' <returns>The result collection</returns>
  Public Async Function SearchAsync(ByVal searchRequest As SearchRequest, ByVal cancellationToken As CancellationToken) As Task(Of SearchResultCollection)
    ' The factory lambda builds a plain SearchResult from context, key and value, and the typed
    ' collection is then wrapped in the non-generic collection type.
    Dim result As SearchResultCollection(Of SearchResult) = Await Me.SearchAsync(Of SearchResult)(searchRequest, Function(ctx, key, value) New SearchResult(ctx, key, value), cancellationToken)
    Return New SearchResultCollection(result)
  End Function

  Public Async Function SearchAsync(Of TSearchResult As ISearchResult)(ByVal searchRequest As SearchRequest, ByVal searchResultFactory As SearchResultFactory(Of TSearchResult), ByVal cancellationToken As CancellationToken) As Task(Of SearchResultCollection(Of TSearchResult))

    If searchRequest Is Nothing Then
      Throw New ArgumentNullException("searchRequest")
    End If

    ' Checking before the query means an already cancelled token never reaches the server.
    cancellationToken.ThrowIfCancellationRequested()

    Dim dataSet As DataSet = Await Me.SearchCoreAsync(searchRequest, cancellationToken)

    ' A missing data set or missing "LISTING" table falls through to the end and yields an empty
    ' collection, never Nothing.
    If dataSet IsNot Nothing Then

      Dim dataTable As DataTable = dataSet.Tables("LISTING")

      If dataTable IsNot Nothing Then

        ' The id and value columns are found by their column function, not by a fixed column name.
        Dim idColumn As DataColumn = MELVANIA.Data.DataTableExtensions.GetIdColumnByColumnFunction(dataTable)
        Dim valueColumn As DataColumn = MELVANIA.Data.DataTableExtensions.GetValueColumnByColumnFunction(dataTable)

        Dim result As New SearchResultCollection(Of TSearchResult)()

        For Each dataRow As DataRow In dataTable.Rows

          Dim id As Object = MELVANIA.Data.DataRowExtensions.TryGetStringValue(dataRow, idColumn)
          Dim value As Object = MELVANIA.Data.DataRowExtensions.TryGetStringValue(dataRow, valueColumn)

          Dim searchResult As TSearchResult = searchResultFactory(searchRequest.Context, CType(id, String), CType(value, String))
          ' Both the id and value columns are passed along with the row, so sub-listings and the
          ' handler at the next lines see a result whose extended properties are already filled.
          Me.SearchFillExtendedProperties(searchResult, dataRow, New DataColumn() {idColumn, valueColumn})
          Me.SearchExtractSubListings(searchResult, dataRow)

          searchResult.ProcessingHandler?.ProcessResult(searchResult)

          result.Add(searchResult)

          ' Checked after every row, so cancelling mid-loop throws and the partly built collection
          ' is discarded.
          cancellationToken.ThrowIfCancellationRequested()

        Next

        Return result

      End If

    End If
    cancellationToken.ThrowIfCancellationRequested()
    Return New SearchResultCollection(Of TSearchResult)()

  End Function


  Private Async Function SearchCoreAsync(ByVal searchRequest As SearchRequest, ByVal ct As CancellationToken) As Task(Of DataSet)

    Dim response As ServerResponse = Await Me.DoQueryAsync(searchRequest, ct)

    ' The second query happens only when both conditions hold; a valid first response is used as
    ' is, even with UseOracleText set.
    If Not Me.IsSearchResponseValid(response) AndAlso searchRequest.UseOracleText Then
      response = Await Me.DoQueryAsync(New OracleTextSearchRequest(searchRequest), ct)
      ct.ThrowIfCancellationRequested()
    End If

    ' Reads from whichever response was kept, the retry's if one was made.
    Return GetDataSet(response, "PS.LIST")

  End Function

  ''' <summary>
  ''' Gets text mining results
  ''' </summary>
  Public Async Function GetTextMiningResultsAsync(ByVal request As MiningRequest) As Task(Of MiningResultCollection)
    ' Passing CancellationToken.None means calls through this overload cannot be cancelled.
    Return Await Me.GetTextMiningResultsAsync(request, CancellationToken.None)
  End Function

  ''' <summary>
  '''   Creates a new inbox document
  ''' </summary>
  ''' <param name="context">The context</param>
  ''' <returns>The new document</returns>
  Public Async Function NewDocumentAsync(ByVal context As String) As Task(Of IDataDocument)
    ' Like the text mining overload, this one cannot be cancelled.
    Return Await Me.NewDocumentAsync(context, CancellationToken.None)
  End Function

  ''' <summary>
  '''   Creates a new document
  ''' </summary>
  ''' <param name="context">The context</param>
  ''' <returns>The new document</returns>
  Public Async Function NewDocumentAsync(ByVal context As String, ByVal ct As CancellationToken) As Task(Of IDataDocument)

    Dim response As ServerResponse = Await Me.NewDocumentCoreAsync(context, ct)

    Return Me.NewDocumentPostProcessing(response)

  End Function

  ''' <summary>
  '''   Calls the NEW_DOCUMENT function and gets the response asynchronously
  ''' </summary>
  ''' <param name="context">The concerning context</param>
  ''' <param name="ct">The cancellation token</param>
  ''' <returns>The server response</returns>
  Private Async Function NewDocumentCoreAsync(ByVal context As String, ByVal ct As CancellationToken) As Task(Of ServerResponse)

    ' The Using block ties the caller's token to the connection for this one request and disposes
    ' it once the response has been validated.
    Using requestToken As New RequestCancellationToken(Me.Connection, ct)
      ' FromAsync adapts the Begin/End pair; the second argument is an empty string and no async
      ' state is passed.
      Dim response As ServerResponse = Await Task.Factory.FromAsync(Of String, String, RequestToken, ServerResponse)(AddressOf Me.Connection.BeginNewDocument, AddressOf Me.Connection.EndNewDocument, context, String.Empty, requestToken, Nothing)
      Return Me.ServerResponseValidation(response, ct)
    End Using

  End Function


#End Region

End Class
