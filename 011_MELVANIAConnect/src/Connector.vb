' Turns text-mining searches into typed result collections. A request with blank text returns the
' empty collection without contacting the server; otherwise the server is queried, and the
' "LISTING" table of the "PS.LIST" data set becomes one result per row, typed by the request
' context. The extended variant first runs a pattern search. It then requests the distinct PKEY
' values of that search's SEARCHRESULT table as items, and passes the table on so each result
' carries the match positions recorded for its key.
Imports MELVANIA.Data
Imports MELVANIA.Data.DataSetLoggerExtension
Imports MELVANIA.Diagnostics.Logging

Partial Public Class Connector

#Region "Fields"

    Private disposedValue As Boolean

    Private _isConnectionInherited As Boolean

    Private _connection As Lib02.Communication.ThinClient

    Private _connectionData As IConnectionData

    Private _file As MELVANIA.Connect.File.FileHandler

    Private _openConnectionErrorCallback As IOpenConnectionErrorCallback

#End Region

    Private Const DefaultK000Id As String = "pt"

    ''' <summary>
    ''' Throws for a missing request but returns False for empty or whitespace text, which both
    ''' public entry points turn into the empty collection.
    ''' </summary>
    Private Function CheckMiningRequest(ByVal request As Requests.MiningRequest) As Boolean
        If request Is Nothing Then Throw New ArgumentNullException(NameOf(request))
        Return Not String.IsNullOrWhiteSpace(request.Text)
    End Function

    Public Function GetTextMiningResults(ByVal request As Requests.MiningRequest) As Data.Mining.MiningResultCollection
        If Not CheckMiningRequest(request) Then
            Return Data.Mining.MiningResultCollection.Empty
        End If

        Dim response = Me.DoQuery(request)

        ' Nothing here becomes a default CancellationToken, which can never be cancelled, and the
        ' missing extended table leaves every result without positions.
        Return GetTextMiningResults(request, response, Nothing, Nothing)
    End Function

    Public Function GetExtendedTextMiningResults(ByVal request As Requests.MiningRequest) As Data.Mining.MiningResultCollection
        If Not CheckMiningRequest(request) Then
            Return Data.Mining.MiningResultCollection.Empty
        End If

        ' The limit is sent as text, and the null-conditional chain leaves extendedTable as
        ' Nothing when the response, its first document or that document's data is missing.
        Dim serverResponse = Connection.GetExtendedPatternSearchResult(request.Context, request.Text, CStr(request.Limit))

        Dim firstDocument = serverResponse?.FirstDocument
        Dim extendedTable = firstDocument?.Data?.Tables("SEARCHRESULT")

        Dim response = DoQuery(GetExtendedTextMiningContextResultRequest(request, extendedTable))

        Return GetTextMiningResults(request, response, extendedTable, Nothing)
    End Function

    Private Function GetExtendedTextMiningContextResultRequest(ByVal request As Requests.MiningRequest, extendedTable As System.Data.DataTable) As Requests.ItemsRequest
        ' Distinct drops repeated keys, so a record matched several times in the text is requested
        ' only once.
        Dim pKeys = From pKey In extendedTable.TryGetStringValues("PKEY")
                    Distinct
                    Select pKey

        Return New Requests.ItemsRequest(request.Context, pKeys.ToArray) With
            {.ListDefinition = request.ListDefinition}
    End Function


    Private Function GetTextMiningResults(ByVal request As Requests.MiningRequest, ByVal response As Lib02.Communication.ServerResponse, extendedTable As System.Data.DataTable, ByVal ct As System.Threading.CancellationToken) As Data.Mining.MiningResultCollection
        ct.ThrowIfCancellationRequested()

        Dim dataSet = GetDataSet(response, "PS.LIST")

        If dataSet Is Nothing Then Return Data.Mining.MiningResultCollection.Empty


        ' A failed merge is only logged; the results are still built, and their positions come
        ' from extendedTable itself rather than from the merged copy.
        If extendedTable IsNot Nothing Then
            Try
                dataSet.Merge(extendedTable)
            Catch ex As Exception
                ex.Log
            End Try
        End If

        ' The null-conditional call skips the data set dump whenever Confirm returns Nothing.
        Logger.GetOrCreateLogger.Confirm(LogLevel.Info)?.LogDataSet(dataSet, "GetTextMiningResults")

        Dim dataTable = dataSet.Tables.Item("LISTING")

        If dataTable Is Nothing Then Return Data.Mining.MiningResultCollection.Empty

        ' A queue keeps the results in the same order as the LISTING rows.
        Dim resultItems As New Queue(Of Data.Mining.IMiningResult)
        Dim miningResultGenerator As New Connect.Mining.MiningResultGenerator(Me.ConnectionData)

        For Each row As DataRow In dataTable.Rows
            resultItems.Enqueue(CreateMiningResultItem(miningResultGenerator, request.Context, row, extendedTable, request.Text))
            ' Cancellation is checked after each row, so a cancelled token stops the loop with an
            ' exception and no partial collection is returned.
            ct.ThrowIfCancellationRequested()
        Next

        Return New Data.Mining.MiningResultCollection(resultItems)
    End Function

    Private Shared Function GetMiningPositions(extendedResult As DataTable, id As String) As IReadOnlyCollection(Of IRange)
        ' Returns Nothing, not an empty list, when no extended search was made; a table with no
        ' row for the key yields an empty list.
        If extendedResult Is Nothing Then Return Nothing

        Dim keyColumn = extendedResult.Columns("PKEY")
        Dim startIndexColumn = extendedResult.Columns("STARTINDEX")
        Dim lengthColumn = extendedResult.Columns("LENGTH")

        ' Rows (PKEY A, STARTINDEX 5, LENGTH 3), (B, 0, 2) and (A, 10, 4) give key A two ranges:
        ' start 5 with length 3, and start 10 with length 4.
        Return extendedResult?.AsEnumerable.Where(Function(row) id = row.Field(Of String)(keyColumn)).Select(Function(row) MELVANIA.Range.CreateByLength(Convert.ToInt32(row(startIndexColumn)), Convert.ToInt32(row(lengthColumn)))).ToList.AsReadOnly
    End Function

    Private Shared Function CreateMiningResultItem(miningResultGenerator As Mining.MiningResultGenerator, context As String, result As DataRow, extendedResult As DataTable, miningText As String) As Data.Mining.IMiningResult
        Dim source = miningResultGenerator.GetSource(result)
        Dim key = miningResultGenerator.GetKey(result)
        Dim positions = GetMiningPositions(extendedResult, key)

        ' Contexts are compared case-sensitively, so only exactly "P6.AKTE" and "P6.ADRS" get the
        ' case and person result types; every other context becomes a plain MiningResult that
        ' keeps its context.
        If String.Equals(context, "P6.AKTE", StringComparison.Ordinal) Then

            Dim caseDescription = miningResultGenerator.GetCaseDescription(result)
            Dim caseItem = New Data.Mining.MiningCaseResult(key, caseDescription, miningText, positions)

            caseItem.Source = source
            Return caseItem

        ElseIf String.Equals(context, "P6.ADRS", StringComparison.Ordinal) Then

            Dim description = miningResultGenerator.GetDescription(result)
            Dim recordType = miningResultGenerator.GetPersonRecordType(result)
            Dim personItem = New Data.Mining.MiningPersonResult(key, description, recordType, miningText, positions)

            personItem.Source = source
            Return personItem

        Else

            Dim description = miningResultGenerator.GetDescription(result)
            Dim resultItem = New Data.Mining.MiningResult(context, key, description, miningText, positions)

            resultItem.Source = source
            Return resultItem

        End If
    End Function

End Class
