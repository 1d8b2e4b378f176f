' Loads item data sets from a server for the Connector class, either one request per ID, one
' listing request for all IDs, a filter DataSet or a whole context, and runs text searches. Each
' public method builds a request object or filter DataSet and hands it to a shared Connector
' helper such as DoQueryAsync, GetAllItemsAsync or the request-based SearchAsync, then returns
' that helper's result. The new-document path lets NewDocumentTemplateValidationCore decide
' whether the parameters must change and sends a second request only then.
Imports System
Imports System.Threading
Imports MELVANIA.Data
Imports MELVANIA.Connect.Requests
Imports Lib02
Imports Lib02.Communication
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Threading.Tasks
Imports System.Xml.Serialization
Imports MELVANIA.Connect.Client
Imports MELVANIA.IO.Interfaces
Imports MELVANIA.Connect.Responses
Imports MELVANIA.Connect.Searching
Imports MELVANIA.Connect.File
Imports MELVANIA.Documents.Core
Imports MELVANIA.Documents.Core.Extensions

Partial Public Class Connector
  Implements IConnector, INotifyPropertyChanged, IDisposable

  ''' <summary>
  ''' Requests are awaited one after another, so N ids cost N round trips; an empty array yields an
  ''' empty DataSet, and a Nothing array throws when the loop starts.
  ''' </summary>
  Public Async Function GetDoveItemsAsync(ids As String(), transactionId As String, ct As CancellationToken) As Task(Of DataSet)
    ' Neue Version: Für jede ID einen eigenen Request schicken

    Dim dovesDs As New DataSet

    For Each id In ids
      Dim ds As DataSet = Await GetDoveItemAsync(id, transactionId, ct)
      ' Merge folds each single-item result into the shared DataSet, so tables with the same name
      ' from different ids end up combined.
      dovesDs.Merge(ds)
      ' Cancellation is checked after each merge, so no further request starts once it is
      ' signalled; the partly filled DataSet is dropped with the exception.
      ct.ThrowIfCancellationRequested()
    Next

    Return dovesDs
  End Function

  Private Async Function NewDocumentTemplateValidationAsync(response As ServerResponse, serverParameterCollection As Lib02.Communication.ServerParameterCollection, importArguments As ImportArguments, cancellationToken As CancellationToken) As Task(Of Lib02.Communication.ServerResponse)
    ' A Nothing result means the parameters need no change and the first response stands.
    Dim modifiedServerParameterCollection = NewDocumentTemplateValidationCore(response, serverParameterCollection, importArguments)
    If modifiedServerParameterCollection IsNot Nothing Then
      ' The changed parameters go out as a fresh new-document request in the import context, and
      ' its response replaces the one passed in.
      Return Await NewDocumentCoreAsync(importArguments.Context, modifiedServerParameterCollection, cancellationToken)
    Else
      Return response
    End If
  End Function

  Public Async Function GetDoveItemsListingAsync(ids As String(), transactionId As String, ct As CancellationToken) As Task(Of DataSet)
    ' Unlike GetDoveItemsAsync, all ids travel in a single ItemsRequest, so one round trip serves
    ' the whole array.
    Dim request = New ItemsRequest("P6.DOVE", ids)

    Dim response = Await DoQueryAsync(request, ct)
    ' Only the table named "PS.LIST" is read from the response.
    Return GetDataSet(response, "PS.LIST")
  End Function

  ''' <summary>
  ''' Ermittelt alle Objekte, auf die das angegbene Dataset per Relation verweist,
  ''' und holt diese vom Server. Dadurch wird verhindert, dass bei der wiederholten
  ''' Suche in den im Dataset enthaltenen Elementen referenzierte Daten nicht geladen sind,
  ''' zB auf Relationstyp, Ablagezeichen etc.
  ''' </summary>
  ''' <param name="context">Der Context der Suchanfrage.</param>
  ''' <param name="request">Das Daten-Set, mit dem die Abfrage gestellt werden soll.</param>
  Protected Async Function GetReferencedItemsAsync(context As String, request As DataSet) As Task(Of DataSet)
    ' GetReferencedItemsCore derives, from the request and context, the input that
    ' GetAllItemsAsync then loads in the same context.
    Return Await GetAllItemsAsync(context, GetReferencedItemsCore(context, request))
  End Function

  Public Async Function GetDoveItemsByCaseAsync(id As String) As Task(Of DataSet)
    ' A new empty DataSet receives one exact-match filter on the given id, and its DataSet
    ' property passes the filled set on.
    Return Await GetReferencedItemsAsync("P6.DOVE", Lib02.DataFacadeRequest.AddFilterInfo(New DataSet(), "P6_DOVEUZ_EXACT",
                                                                              "A",
                                                                              id,
                                                                              True
                                                                             ).DataSet)
  End Function

  Public Async Function GetDoveItemsByPersonAsync(id As String) As Task(Of DataSet)
    ' Same as the case lookup, but the exact-match filter is on the person field.
    Return Await GetReferencedItemsAsync("P6.DOVE", Lib02.DataFacadeRequest.AddFilterInfo(New DataSet(), "P6_DOVEADRS_EXACT",
                                                                               "A",
                                                                               id,
                                                                               True
                                                                              ).DataSet)
  End Function

  Public Async Function GetAllKaffItemsAsync() As Task(Of DataSet)
    ' No filter is built, so every item of the P6.KAFF context is requested.
    Return Await GetAllItemsAsync("P6.KAFF")
  End Function

  Public Async Function SearchAsync(text As String, context As String, limit As Integer, ct As CancellationToken) As Task(Of SearchResultCollection)
    ' Only this overload sets Limit; the other overload leaves the SearchRequest default in place.
    Return Await SearchAsync(New SearchRequest(context, text) With {
                       .Limit = limit
                      }, ct)
  End Function

  Public Async Function SearchAsync(text As String, context As String, ct As CancellationToken) As Task(Of SearchResultCollection)
    Return Await SearchAsync(New SearchRequest(context, text), ct)
  End Function
End Class
