' Sends a query to a server and returns its ServerResponse asynchronously, and also wraps a
' resource lookup as a task. Every DoQueryAsync overload funnels into the shared one that takes a
' client, a context string, a DataSet and a token. Instance overloads supply Me.Connection,
' request overloads split an IRequest into its Context and ToDataSet() result, and overloads
' without a token pass CancellationToken.None. That final overload turns the client's
' BeginDoQuery/EndDoQuery pair into a Task.
Imports Lib02
Imports Lib02.Net
Imports MELVANIA.Connect.Requests
Imports MELVANIA.Connect.Responses
Imports Lib02.Data
Imports Lib02.Communication
Imports MELVANIA.Connect.Utilities
Imports MELVANIA.Threading
Imports Lib02.Communication.IO
Imports MELVANIA.Documents.Common.Logging
Imports MELVANIA.Core
Imports MELVANIA.Data
Imports Lib02.Service
Imports MELVANIA.Connect.Core
Imports MELVANIA.Authentication
Imports Lib02.Macros
Imports MELVANIA.IO.Interfaces
Imports MELVANIA.IO
Imports Lib02.Service.Diagnostics
Imports Lib02.IO
Imports MELVANIA.Security
Imports MELVANIA.Data.Persistence
Imports MELVANIA.Documents.Persistence
Imports MELVANIA.Metadata.Core
Imports System.Threading
Imports MELVANIA.IO.IO
Imports MELVANIA.Documents.IO
Imports MELVANIA.Diagnostics.Core
Imports MELVANIA.Diagnostics.IO
Imports MELVANIA.Diagnostics.Logging

Partial Public Class Connector
    Implements IDisposable
    Implements IConnector
    Implements System.ComponentModel.INotifyPropertyChanged

    Public Async Function DoQueryAsync(request As IRequest) As Task(Of ServerResponse) Implements IConnector.DoQueryAsync
        Return Await DoQueryAsync(request, CancellationToken.None)
    End Function

    Public Async Function DoQueryAsync(request As IRequest, ct As CancellationToken) As Task(Of ServerResponse)
        ' Instance overloads use this connector's own Connection, while the shared overloads let a
        ' caller pass any ThinClient.
        Return Await DoQueryAsync(Me.Connection, request, ct)
    End Function

    Friend Shared Async Function DoQueryAsync(ByVal client As ThinClient, ByVal request As IRequest) As Task(Of ServerResponse)
        Return Await DoQueryAsync(client, request, CancellationToken.None)
    End Function

    Friend Shared Async Function DoQueryAsync(ByVal client As ThinClient, ByVal request As IRequest, ByVal ct As CancellationToken) As Task(Of ServerResponse)
        ' The request is turned into a DataSet before the query starts, so the rest of the chain
        ' sees only a context string and data.
        Return Await DoQueryAsync(client, request.Context, request.ToDataSet(), ct)
    End Function

    Public Async Function DoQueryAsync(ByVal context As String, ByVal data As DataSet) As Task(Of ServerResponse) Implements IConnector.DoQueryAsync
        Return Await DoQueryAsync(context, data, CancellationToken.None)
    End Function

    Public Async Function DoQueryAsync(ByVal context As String, ByVal data As DataSet, ct As CancellationToken) As Task(Of ServerResponse)
        Return Await DoQueryAsync(Me.Connection, context, data, ct)
    End Function

    Friend Shared Async Function DoQueryAsync(ByVal client As ThinClient, ByVal context As String, ByVal data As DataSet) As Task(Of ServerResponse)
        Return Await DoQueryAsync(client, context, data, CancellationToken.None)
    End Function

    Friend Shared Async Function DoQueryAsync(ByVal client As ThinClient, ByVal context As String, ByVal data As DataSet, ct As CancellationToken) As Task(Of ServerResponse)
        ' The token wrapper is built from both the client and ct and passed to BeginDoQuery as its
        ' third argument, with no state object. Because the Await sits inside the Using, rt is
        ' disposed only after EndDoQuery has returned the response or thrown.
        Using rt As New RequestCancellationToken(client, ct)
            Return Await Task.Factory.FromAsync(Of String, DataSet, ThinClient.RequestToken, ServerResponse)(AddressOf client.BeginDoQuery, AddressOf client.EndDoQuery, context, data, rt, Nothing)
        End Using
    End Function

    Public Async Function GetResourceInfoAsync(ByVal context As String, ByVal id As String, ByVal ct As CancellationToken) As Task(Of ResourceInfo) Implements IConnector.GetResourceInfoAsync
        ' Runs the synchronous GetResourceInfo through MELVANIA.Threading.Thread.RunAsync with
        ' context, id and ct, not through the client's Begin/End pair that DoQueryAsync uses.
        Return Await MELVANIA.Threading.Thread.RunAsync(Of String, String, ResourceInfo)(AddressOf GetResourceInfo, context, id, ct)
    End Function
End Class
