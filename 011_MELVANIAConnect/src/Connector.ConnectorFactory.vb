' Builds connectors and adds several asynchronous operations to the partial Connector class. The
' async methods run blocking Connection calls on Task.Run, each inside a RequestCancellationToken
' that ties the connection's request token to the caller's CancellationToken for the duration of
' the call. Text mining runs in two steps, where the concepts found in the first step feed the
' context query in the second. ConnectorFactory builds a Connector either with no settings or from
' connection settings. It logs any build failure, adds file-path details to the exception where it
' can, and rethrows.
Option Strict On
Option Explicit On

Imports System.Threading
Imports MELVANIA.Connect.Configuration
Imports MELVANIA.Connect.Documentation
Imports MELVANIA.Connect.Helper
Imports MELVANIA.Connect.Requests
Imports MELVANIA.Connect.Responses
Imports MELVANIA.Connect.Searching
Imports MELVANIA.Connect.Security
Imports MELVANIA.Connect.Settings
Imports MELVANIA.Connect.Work
Imports MELVANIA.Core
Imports MELVANIA.Data
Imports MELVANIA.Data.Mining
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.IO.SettingsProvider
Imports MELVANIA.Security
Imports MELVANIA.Strings
Imports Lib02.Communication

Imports PatConstants


Partial Public Class Connector
   Implements IConnector
   Implements System.ComponentModel.INotifyPropertyChanged
   Implements IDisposable


#Region "Documents"

#Region "Methods"

#End Region

#End Region ' "Documents"


#Region "Search"

#End Region ' "Search"


#Region "Classifying-Documents"

#Region "Methods"

   Private Async Function CreateDocumentAsync(
            ByVal document As IDataDocument, ByVal transactionId As String, ByVal cancellationToken As CancellationToken) _
            As Task(Of IDocument)

      Dim response As ServerResponse

      ' The Using block keeps the combined token alive until the awaited server call has returned,
      ' then disposes it.
      Using requestToken As New RequestCancellationToken(CType(Connection, ThinClient.RequestToken), cancellationToken)

         response =
            Await Task.Run(Of ServerResponse)(
               Function()
                  ' Only the first row of the main table is sent, so a document whose main table
                  ' has no rows fails here.
                  Return Connection.CreateDocument(document.Context, document.Data.MainTable.Rows(0), transactionId, False, ServerResponse.enumCardinality.single, CType(requestToken, ThinClient.RequestToken))
               End Function, cancellationToken)

      End Using

      Return CreateDocumentPostProcessing(response)
   End Function

#End Region

#End Region ' "Classifying-Documents"


#Region "Text-Mining"

   Public Async Function GetExtendedTextMiningResultsAsync(request As MiningRequest, ct As CancellationToken) As Task(Of MiningResultCollection)

      ' A request that fails the check returns the shared empty collection without contacting the
      ' server.
      If Not CheckMiningRequest(request) Then
         Return MiningResultCollection.Empty
      End If

      Dim response As ServerResponse
      Dim searchedConcepts As DataTable = Nothing
      Dim nestedServerResponse As ServerResponse

      Using New RequestCancellationToken(CType(Connection, ThinClient.RequestToken), ct)

         ' Step 1: find matching concepts
         response = Await Task.Run(Function()
                                      Return Connection.GetExtendedPatternSearchResult(request.Context,
                                                                                       request.Text,
                                                                                       CStr(request.Limit))
                                   End Function)

         ' Any missing link in this chain, including a missing SEARCHRESULT table, leaves
         ' searchedConcepts as Nothing, and that is passed on to both later steps.
         searchedConcepts = response?.FirstDocument?.Data?.Tables("SEARCHRESULT")

         ' Step 2: get contexts
         nestedServerResponse = Await DoQueryAsync(GetExtendedTextMiningContextResultRequest(request, searchedConcepts), ct)

         ' This runs inside the Using block, so the request token is still in force while results
         ' are assembled.
         Return GetTextMiningResults(request, nestedServerResponse, searchedConcepts, ct)

      End Using

   End Function

#End Region


   ''' <summary>
   ''' When cancellation was requested and a document exists, that document is deleted before the
   ''' exception is thrown. CancellationToken.None keeps this cleanup from being cancelled by the
   ''' same token. If cancellation was not requested, this method does nothing.
   ''' </summary>
   Private Async Function ImportFileCancellationTokenHandlerAsync(doc As IDocument, ct As CancellationToken) As Task
      If ct.IsCancellationRequested AndAlso doc IsNot Nothing Then
         Await DeleteDocumentAsync(doc.Context, doc.Id, CancellationToken.None)
      End If
      ct.ThrowIfCancellationRequested()
   End Function

   Public Async Function GetAllKabsItemsAsync() As Task(Of DataSet)

      Return Await GetAllItemsAsync("P6.KABS")
   End Function

   ''' <summary>
   ''' Builds one search result of type T from a context, key and value.
   ''' </summary>
   Public Delegate Function SearchResultFactory(Of T As ISearchResult)(context As String, key As String, value As String) As T

End Class

Public NotInheritable Class ConnectorFactory
   Implements IConnectorFactory


   ''' <summary>
   ''' This Connector is built without any connection data.
   ''' </summary>
   Public Function Create() As IConnector Implements IConnectorFactory.Create
      Return New Connector
   End Function

   Public Shared Function CreateDefaultConnector() As Connector
      ' The storage is disposed when the method exits, whether it returns a connector or rethrows.
      Using storage As New DefaultConnectionSettingsCollectionStorage
         Dim allSettings As IConnectionSettingsCollection = Nothing

         Try
            allSettings = storage.Load()
            Return CreateBySettingsCore(allSettings.GetDefaultConnectionSettings())
         Catch ex As Exception
            ' If Load throws, allSettings is still Nothing and no settings data is attached.
            ' TryCast also yields Nothing when the collection does not implement
            ' IConnectionSettings.
            LogError(TryCast(allSettings, IConnectionSettings), ex)
            Throw
         End Try
      End Using
   End Function

   Public Shared Function CreateBySettings(settings As IConnectionSettings) As Connector

      Try
         Return CreateBySettingsCore(settings)
      Catch ex As Exception
         LogError(settings, ex)
         ' Throw without an argument rethrows the same exception with its original stack trace.
         Throw
      End Try
   End Function

   Private Shared Function CreateBySettingsCore(ByVal settings As IConnectionSettings) As Connector
      Dim data As IConnectionData = settings.ToConnectionData()
      Return New Connector(data)
   End Function

   Private Shared Sub LogError(settings As IConnectionSettings, ex As Exception)
      If settings IsNot Nothing Then
         AddExceptionData(settings, ex)
      End If

      ' The message is written only when Confirm returns a logger for the Error level.
      Logger.GetOrCreateLogger().Confirm(LogLevel.Error)?.Log(
         "One of the defaults' settings value is invalid.", ex.ToString(), Nothing)
   End Sub

   Private Shared Sub AddExceptionData(settings As IConnectionSettings, ex As Exception)
      ' A path is added only when the address settings are file-based. AddOrUpdateData is used so
      ' that a key already present is overwritten instead of duplicated.
      Dim fileSettings = TryCast(settings.AddressSettings, IFileSettingsProvider)
      If fileSettings IsNot Nothing Then
         ex.AddOrUpdateData(NameOf(settings.AddressSettings) & "." & NameOf(fileSettings.Path), fileSettings.Path)
      End If

      Dim fileCredentials = TryCast(settings.AddressSettings, IFileSettingsProvider)
      If fileCredentials IsNot Nothing Then
         ex.AddOrUpdateData("CredentialSettings" & "." & NameOf(fileCredentials.Path), fileCredentials.Path)
      End If
   End Sub
End Class
