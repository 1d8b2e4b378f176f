Imports MELVANIA.Data.DOVE

Imports MELVANIA.Data
Imports MELVANIA.Data.Annotations


Imports MELVANIA.IO

Imports MELVANIA.Connect.Requests
Imports System.IO
Imports System.Threading

Imports MELVANIA.Data.P6.DOVE


Imports MELVANIA.Data.Mining
Imports MELVANIA.Diagnostics.Logging

Imports MELVANIA.Connect.Extensions

Imports Lib02.Communication

Imports PatConstants

Partial Public Class Connector

    Public Async Function ExistsDocumentCoreAsync(context As String, id As String, ct As CancellationToken) As Task(Of Boolean)

        ' The linked token ties the caller's ct to the connection's request token, and the
        ' Using block spans the Await so it is not disposed while the request is still
        ' running.
        Using token As New RequestCancellationToken(CType(Me.Connection, ThinClient.RequestToken), ct)

            ' The ct given to Task.Run only stops the work from starting; once the call is
            ' running, cancellation reaches it only through the linked token.
            Dim response = Await Task.Run(Function() Me.ExistsDocumentCore(context, id, token), ct)

            ' Only NoError and ObjectNotFound become a result. Every other server code is
            ' thrown as a ResponseException, so a failed check is never reported as False.
            Select Case response.ServerErrorCode

                Case PatConstants.enumReturnCode.NoError
                    Return True

                Case PatConstants.enumReturnCode.ObjectNotFound
                    Return False

                Case Else
                    Throw New ResponseException(response)

            End Select

        End Using

    End Function


    Public Async Function ExistsDocumentAsync(context As String, id As String) As Task(Of Boolean)

        Return Await Me.ExistsDocumentAsync(context, id, CancellationToken.None)

    End Function


    Public Async Function ExistsDocumentAsync(context As String, id As String, ct As CancellationToken) As Task(Of Boolean)

        ' When pre-validation fails, no request is sent and the result is False, the same as a
        ' missing document.
        If Me.DocumentPreValidation(context, id) = False Then Return False

        Return Await Me.ExistsDocumentCoreAsync(context, id, ct)

    End Function


    ''' <summary>
    ''' Asynchronously checks whether a document with the specified Folder and Id exists in the current context
    ''' </summary>
    ''' <param name="doc">The document</param>
    ''' <returns>A task whose result is a boolean indicating if the document exists. The task will complete with true if the document exists otherwise false</returns>
    Public Async Function ExistsDocumentAsync(doc As MELVANIA.Data.IDocument) As Task(Of Boolean)

        Return Await Me.ExistsDocumentAsync(doc, CancellationToken.None)

    End Function


    ''' <summary>
    ''' Asynchronously checks whether a document with the specified Folder and Id exists in the current context
    ''' </summary>
    ''' <param name="doc">The document</param>
    ''' <returns>A task whose result is a boolean indicating if the document exists. The task will complete with true if the document exists otherwise false</returns>
    Public Async Function ExistsDocumentAsync(doc As MELVANIA.Data.IDocument, ct As CancellationToken) As Task(Of Boolean)

        ' A Nothing doc passes Nothing for both context and id instead of throwing here,
        ' leaving the handling to pre-validation.
        Return Await Me.ExistsDocumentAsync(doc?.Context, doc?.Id, ct)

    End Function


    ''' <summary>
    ''' Asynchronously imports a file by first natively indexing it if required and then storing a copy of the source file in the configured storage
    ''' Any exceptions will be captured and represented as the task result. 
    ''' The task will complete successfully with true if the document is imported successfully
    ''' </summary>
    ''' <param name="doc">The document to import along with document data</param>
    Public Async Function ImportFileAsync(doc As MELVANIA.Data.P6.DOVE.IDocument) As Task(Of Boolean)

        Return Await Me.ImportFileAsync(doc, CancellationToken.None)

    End Function


    ''' <summary>
    ''' Asynchronously imports a file by first natively indexing it if required and then storing a copy of the source file in the configured storage
    ''' Any exceptions will be captured and represented as the task result. 
    ''' The task will complete successfully with true if the document is imported successfully
    ''' </summary>
    ''' <param name="doc">The document to import along with document data</param>
    Public Async Function ImportFileAsync(doc As MELVANIA.Data.P6.DOVE.IDocument, ct As CancellationToken) As Task(Of Boolean)

        ' Each call through this overload gets a new GUID, so retries never share a
        ' transaction id. Callers that need the same id must use the overload that takes one.
        Return Await Me.ImportFileAsync(doc, Guid.NewGuid.ToString, ct)

    End Function


#Region "Public Methods - Document Mining"

    ''' <summary>
    ''' An awaitable version of GetExtendedTextMiningResults
    ''' </summary>
    ''' <returns>Task (Of MiningResultCollection)</returns>
    Public Async Function GetExtendedTextMiningResultsAsync(request As MiningRequest) As Task(Of MiningResultCollection)

        Return Await Me.GetExtendedTextMiningResultsAsync(request, CancellationToken.None)

    End Function

#End Region

#Region "Data Functions"

    ''' <summary>
    ''' Imports a file to the archive with the optional ID of a previously created type
    ''' </summary>
    ''' <param name="doc">The document.</param>
    ''' <param name="transactionId">The transaction identifier.</param>
    ''' <param name="ct">The ct.</param>
    Public Async Function ImportFileAsync(doc As MELVANIA.Data.P6.DOVE.IDocument, transactionId As String, ct As CancellationToken) As Task(Of Boolean)

        Return Await Me.ImportFileAsync(doc, Nothing, transactionId, ct)

    End Function

#End Region

End Class
