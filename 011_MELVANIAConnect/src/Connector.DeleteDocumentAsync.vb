' Creates and deletes server documents and runs text-mining queries for the Connector. Overloads
' without a token pass CancellationToken.None, and the document-based delete overloads end up in
' the context/id overload. That overload deletes any associated file first, then checks that the
' document exists, and only then issues the server delete. Each server call wraps the caller's
' token in a RequestCancellationToken bound to the connection and passes the reply through
' ServerResponseValidation.
#If Not DISABLE_PARALLEL_STARTUP Then
Imports System.Collections.Concurrent
#End If
Imports System.ComponentModel
Imports System.ComponentModel.Composition
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports System.Threading.Tasks
Imports MELVANIA.Connect.Core
Imports MELVANIA.Connect.Interfaces
Imports MELVANIA.Connect.Requests
Imports MELVANIA.Core.Config
Imports MELVANIA.Data
Imports MELVANIA.Data.Trash
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.IO
Imports Lib02.Communication
Imports Lib02.Communication.ThinClient
Imports Lib02.Communication.Transaction


Partial Public Class Connector
  Implements IConnector
  Implements INotifyPropertyChanged
  Implements IDisposable


#Region "Methods"

#Region "  Implementation"

#Region "    New Document"

  ''' <summary>
  ''' Creates a new document on the server for the given context.
  ''' </summary> 
  ''' <param name="context">context id (key)</param>
  Protected Async Function NewDocumentCoreAsync(context As String, serverParams As ServerParameterCollection,
                                                ByVal ct As CancellationToken) As Task(Of ServerResponse)
    Using reqToken = New RequestCancellationToken(Me.Connection, ct)
      ' Turns the connection's Begin/End pair into a task. The request token is disposed when the
      ' Using block ends, after the response has been awaited and validated.
      Return ServerResponseValidation(Await Task.Factory.FromAsync(Of String, ServerParameterCollection, RequestToken, ServerResponse)( _
                                              AddressOf Me.Connection.BeginNewDocument,
                                              AddressOf Me.Connection.EndNewDocument,
                                              context, serverParams,
                                              reqToken, Nothing), ct)
    End Using
  End Function

#End Region


#Region "   Delete Document"

  Friend Async Function DeleteDocumentAsync(serverDocument As ServerDocument) As Task
    Await DeleteDocumentAsync(serverDocument, Global.System.Threading.CancellationToken.None)
  End Function

  Friend Async Function DeleteDocumentAsync(serverDocument As ServerDocument, ct As CancellationToken) As Task
    ' Converts the server document with CreateDataDocument and hands it to the matching overload,
    ' so the same delete rules apply.
    Await DeleteDocumentAsync(CreateDataDocument(serverDocument), ct)
  End Function


  Public Async Function GetTextMiningResultsAsync(request As MiningRequest, ct As CancellationToken) As Task(Of MELVANIA.Data.Mining.MiningResultCollection)

    ' An invalid request returns the empty collection without contacting the server.
    If Not CheckMiningRequest(request) Then Return MELVANIA.Data.Mining.MiningResultCollection.Empty

    Dim response = Await DoQueryAsync(request, ct)
    Return GetTextMiningResults(request, response, Nothing, ct)

  End Function

  Public Async Function DeleteDocumentAsync(context As String, id As String) As Task
    Await DeleteDocumentAsync(context, id, Global.System.Threading.CancellationToken.None)
  End Function

  Public Async Function DeleteDocumentAsync(context As String, id As String, ct As CancellationToken) As Task

    ' Failed pre-validation returns quietly instead of throwing, so callers cannot tell it apart
    ' from a successful delete.
    If Not DocumentPreValidation(context, id) Then Return

    Await DeleteFileDocumentAsync(context, id, ct)

    ' File deletion runs before this check, so for the special context the file is removed even
    ' when no server document exists; a missing document then ends the call without error.
    If Not Await ExistsDocumentCoreAsync(context, id, ct) Then Return

    Using reqToken = New RequestCancellationToken(Me.Connection, ct)
      ' The connection's delete is synchronous, so Task.Run keeps it off the caller's thread.
      ServerResponseValidation(Await Task.Run(Function() Connection.DeleteDocument(context, id, requestToken:=reqToken)), ct)
    End Using

  End Function

  Private Async Function DeleteFileDocumentAsync(context As String, id As String, ct As CancellationToken) As Task
    ' Only this one context, compared ordinally and case-sensitively, has a file removed from the
    ' file store.
    If String.Equals("P6.DOVE", context, StringComparison.Ordinal) Then
      Dim fileDeleteException As Exception = Await Me.File.DeleteAsync(context, id, ct)
      ' Cancellation is checked before the returned exception, so a cancelled call raises
      ' OperationCanceledException instead of the wrapped file error.
      ct.ThrowIfCancellationRequested()
      If fileDeleteException IsNot Nothing Then
        Throw New ResponseException(fileDeleteException)
      End If
    End If
  End Function

  Public Async Function DeleteDocumentAsync(doc As Data.IDocument) As Task
    Await DeleteDocumentAsync(doc, Global.System.Threading.CancellationToken.None)
  End Function

  Public Async Function DeleteDocumentAsync(doc As Data.IDocument, ct As CancellationToken) As Task
    If doc Is Nothing Then Throw New ArgumentNullException(NameOf(doc))
    ' If the delete throws, the Id reset below is never reached and the document keeps its Id.
    Await DeleteDocumentAsync(doc.Context, doc.Id, ct)
    ' Important: We only set the Id to an empty string. 
    ' This does NOT mean, that the document was New (that's what you have in the Gui then)
    ' A deleted Document can never be saved again, that's why we NOT set IsNew = True ever here...
    doc.Id = String.Empty 
  End Function

#End Region

#End Region

#End Region

#Region "Types"

#End Region

End Class
