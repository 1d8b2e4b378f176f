' Fetches ADRS and AKTE records as DataSets through GetDocumentAsync, choosing the record kind by
' the fixed keys "P6.ADRS" and "P6.AKTE". Shorter overloads fill in an empty transaction id and
' CancellationToken.None, then forward to the fully parameterised form. The batch ADRS call
' fetches ids one at a time, in order, and merges every result into one DataSet.
#Region "Imports"

Imports System.ComponentModel
Imports System.Threading

#End Region

#Region "AdrsApi"

Partial Public Class Connector
    Implements IDisposable
    Implements IConnector
    Implements INotifyPropertyChanged


#Region "AdrsApi"

    ''' <summary>
    ''' The "P6.ADRS" key selects the record kind; id, transaction id and token pass unchanged to
    ''' GetDocumentAsync.
    ''' </summary>
    Public Async Function GetAdrsItemAsync(ByVal id As String,
                                           ByVal transactionId As String,
                                           ByVal ct As CancellationToken
                                          ) As Task(Of DataSet)

        Return Await GetDocumentAsync("P6.ADRS", id, transactionId, ct)

    End Function

    Public Async Function GetAdrsItemsAsync(ByVal ids As String()) As Task(Of DataSet)

        Return Await GetAdrsItemsAsync(ids, CancellationToken.None)

    End Function

    Public Async Function GetAdrsItemsAsync(ByVal ids As String(),
                                            ByVal ct As CancellationToken
                                           ) As Task(Of DataSet)

        ' String.Empty stands for "no transaction id" in both overload chains here.
        Return Await GetAdrsItemsAsync(ids, String.Empty, ct)

    End Function

    Public Async Function GetAdrsItemsAsync(ByVal ids As String(),
                                            ByVal transactionId As String
                                           ) As Task(Of DataSet)

        Return Await GetAdrsItemsAsync(ids, transactionId, CancellationToken.None)

    End Function

    Public Async Function GetAdrsItemsAsync(ByVal ids As String(),
                                            ByVal transactionId As String,
                                            ByVal ct As CancellationToken
                                           ) As Task(Of DataSet)

        ' An empty ids array yields an empty DataSet, while a Nothing array throws as soon as the
        ' loop starts.
        Dim ds As New DataSet
        For Each id In ids
            ' Items are awaited one after another, not in parallel, and Merge folds each result's
            ' tables into ds by table name.
            ds.Merge(Await GetAdrsItemAsync(id, transactionId))
            ' The token is checked only after an item has been fetched and merged, so a
            ' cancellation stops the loop before the next id and the partial DataSet is never
            ' returned.
            ct.ThrowIfCancellationRequested()
        Next
        Return ds

    End Function

#End Region

#Region "Akte API"

    Public Async Function GetAkteItemAsync(ByVal id As String) As Task(Of DataSet)

        Return Await GetAkteItemAsync(id, CancellationToken.None)

    End Function

    Public Async Function GetAkteItemAsync(ByVal id As String,
                                           ByVal ct As CancellationToken
                                          ) As Task(Of DataSet)

        Return Await GetAkteItemAsync(id, String.Empty, ct)

    End Function

    Public Async Function GetAkteItemAsync(ByVal id As String,
                                           ByVal transactionId As String
                                          ) As Task(Of DataSet)

        Return Await GetAkteItemAsync(id, transactionId, CancellationToken.None)

    End Function

    Public Async Function GetAkteItemAsync(ByVal id As String,
                                           ByVal transactionId As String,
                                           ByVal ct As CancellationToken
                                          ) As Task(Of DataSet)

        ' Same path as the ADRS lookup, differing only in the "P6.AKTE" key.
        Return Await GetDocumentAsync("P6.AKTE", id, transactionId, ct)

    End Function

    ''' <summary>
    ''' Entry point for callers without a token, which passes CancellationToken.None.
    ''' </summary>
    Public Async Function GetAkteItemsAsync(ByVal ids As String()) As Task(Of DataSet)

        Return Await GetAkteItemsAsync(ids, CancellationToken.None)

    End Function

#End Region

End Class

#End Region
