' Provides overloads that fetch Akte and DOVE items as DataSets. Shorter overloads fill in an
' empty transaction id and CancellationToken.None, then pass down to the fullest overload. Single
' DOVE items are read through GetDocumentAsync, while several Akte items are fetched one by one
' and merged into one DataSet.
Imports System.Threading

Partial Public Class Connector

    Implements IConnector

#Region "Get Methods"

    Public Async Function GetAkteItemsAsync(ByVal ids As String(), ByVal ct As CancellationToken) As Task(Of DataSet)

        Return Await GetAkteItemsAsync(ids, String.Empty, ct)

    End Function

    Public Async Function GetAkteItemsAsync(ByVal ids As String(), ByVal transactionId As String) As Task(Of DataSet)

        Return Await GetAkteItemsAsync(ids, transactionId, CancellationToken.None)

    End Function

    Public Async Function GetAkteItemsAsync(ByVal ids As String(), ByVal transactionId As String, ByVal ct As CancellationToken) As Task(Of DataSet)

        ' Starts empty, so an empty ids array returns an empty DataSet.
        Dim ds As New DataSet

        For Each id In ids

            ' Ids are awaited in turn, not in parallel, and Merge folds each item's tables into
            ' ds, adding to or updating tables of the same name.
            ds.Merge(Await GetAkteItemAsync(id, transactionId))

            ' The token is not passed to GetAkteItemAsync, so cancellation is seen only after an
            ' item finishes; a request during the last item still throws rather than returning the
            ' merged data.
            ct.ThrowIfCancellationRequested()

        Next

        Return ds

    End Function

    Public Async Function GetDoveItemAsync(ByVal id As String) As Task(Of DataSet)

        Return Await GetDoveItemAsync(id, CancellationToken.None)

    End Function

    Public Async Function GetDoveItemAsync(ByVal id As String, ByVal ct As CancellationToken) As Task(Of DataSet)

        Return Await GetDoveItemAsync(id, String.Empty, ct)

    End Function

    Public Async Function GetDoveItemAsync(ByVal id As String, ByVal transactionId As String) As Task(Of DataSet)

        Return Await GetDoveItemAsync(id, transactionId, CancellationToken.None)

    End Function

    Public Async Function GetDoveItemAsync(ByVal id As String, ByVal transactionId As String, ByVal ct As CancellationToken) As Task(Of DataSet)

        ' Every DOVE read goes through GetDocumentAsync with the fixed type key "P6.DOVE".
        Return Await GetDocumentAsync("P6.DOVE", id, transactionId, ct)

    End Function

    ''' <summary>
    ''' Holt die Akte mit Details 
    ''' </summary>
    ''' <param name="ids">ids der Objekte</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Async Function GetDoveItemsAsync(ByVal ids As String()) As Task(Of DataSet)

        Return Await GetDoveItemsAsync(ids, CancellationToken.None)

    End Function

    Public Async Function GetDoveItemsAsync(ByVal ids As String(), ByVal ct As CancellationToken) As Task(Of DataSet)

        Return Await GetDoveItemsAsync(ids, String.Empty, ct)

    End Function

    ''' <summary>
    ''' Holt die Akte mit Details 
    ''' </summary>
    ''' <param name="ids">ids der Akten</param>
    ''' <param name="transactionId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Async Function GetDoveItemsAsync(ByVal ids As String(), ByVal transactionId As String) As Task(Of DataSet)

        Return Await GetDoveItemsAsync(ids, transactionId, CancellationToken.None)

    End Function

#End Region

End Class
