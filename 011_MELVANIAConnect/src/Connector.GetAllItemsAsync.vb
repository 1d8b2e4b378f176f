' Runs list queries against the connection and returns the part named "PS.LIST" from each
' response. Context-string overloads send a DataSet filter, either the default from
' Request.GetDefaultFilter or one the caller supplies. IRequest overloads take an optional
' cancellation token. The GetAllInfiItemsAsync overloads fill in a default number of 0 and
' CancellationToken.None, then funnel into one list request of kind "INFI". GetDocumentCoreAsync
' runs QueryDocumentCore on a separate task while a RequestCancellationToken stays alive.
Imports System.Threading
Imports System.Windows
Imports System.Windows.Threading
Imports MELVANIA.Connect.Querying
Imports MELVANIA.Connect.Requests
Imports MELVANIA.Data
Imports MELVANIA.Documents.Core
Imports MELVANIA.Documents.Core.Attachement
Imports MELVANIA.IO.Interfaces
Imports MELVANIA.Security
Imports Lib02
Imports Lib02.Communication
Imports Lib02.Communication.ThinClient

Partial Public Class Connector

#Region " GetAllItems implementation "

#Region " DOVE GLOBAL "

    Public Async Function GetAllItemsAsync(context As String) As Task(Of DataSet)

        ' With no filter given, the default filter is converted to a DataSet so that it takes the
        ' same DoQueryAsync path as caller-supplied filters.
        Dim responce = Await DoQueryAsync(context, Request.GetDefaultFilter.ToDataSet)

        Return GetDataSet(responce, "PS.LIST")

    End Function


    Public Async Function GetAllItemsAsync(context As String, request As DataSet) As Task(Of DataSet)

        Dim responce = Await DoQueryAsync(context, request)

        Return GetDataSet(responce, "PS.LIST")

    End Function

#End Region

    Public Async Function GetAllItemsAsync(request As IRequest) As Task(Of DataSet)

        Return Await GetAllItemsAsync(request, CancellationToken.None)

    End Function

    ''' <summary>
    ''' The token goes only to DoQueryAsync; extracting "PS.LIST" afterwards is not cancellable.
    ''' </summary>
    Public Async Function GetAllItemsAsync(request As IRequest, ct As CancellationToken) As Task(Of DataSet)

        Dim responce = Await DoQueryAsync(request, ct)

        Return GetDataSet(responce, "PS.LIST")

    End Function


    Friend Async Function GetAllInfiItemsAsync(context As String) As Task(Of DataSet)

        Return Await GetAllInfiItemsAsync(context, CancellationToken.None)

    End Function

    ''' <summary>
    ''' Omitting infiNumber means 0, so GetAllInfiItemsAsync(ctx) equals GetAllInfiItemsAsync(ctx,
    ''' 0, CancellationToken.None).
    ''' </summary>
    Friend Async Function GetAllInfiItemsAsync(context As String, ct As CancellationToken) As Task(Of DataSet)

        Return Await GetAllInfiItemsAsync(context, 0, ct)

    End Function

    Friend Async Function GetAllInfiItemsAsync(context As String, infiNumber As Integer) As Task(Of DataSet)

        Return Await GetAllInfiItemsAsync(context, infiNumber, CancellationToken.None)

    End Function

    Friend Async Function GetAllInfiItemsAsync(context As String, infiNumber As Integer, ct As CancellationToken) As Task(Of DataSet)

        ' Every GetAllInfiItemsAsync overload ends here, so all of them read the result from
        ' "PS.LIST".
        Return Await GetAllItemsAsync(RequestFactory.CreateListRequest(context, "INFI", infiNumber), ct)

    End Function

    Protected Async Function GetDocumentCoreAsync(context As String, pkey As String, transactionId As String, cancellationToken As CancellationToken) As Task(Of ServerResponse)

        Using requestToken As New RequestCancellationToken(Connection, cancellationToken)

            ' The Await stays inside the Using so requestToken lives until QueryDocumentCore finishes; returning
            ' the task without awaiting would dispose requestToken while the query still runs.
            Return Await Task.Factory.StartNew(Function() QueryDocumentCore(context, pkey, transactionId))

        End Using


    End Function

    ''' <summary>
    ''' Passes CancellationToken.None, so this overload cannot be cancelled by the caller.
    ''' </summary>
    Public Async Function GetDocumentAsync(context As String, pkey As String) As Task(Of DataSet)

        Return Await GetDocumentAsync(context, pkey, CancellationToken.None)

    End Function

#End Region

End Class
