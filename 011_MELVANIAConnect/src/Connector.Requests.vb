Imports Lib02.Communication

Partial Public Class Connector

    ''' <summary>
    ''' The document query behind <see cref="GetDocumentCoreAsync"/>: reads the record with all its
    ''' main rows from the server.
    ''' </summary>
    Private Function QueryDocumentCore(context As String, pkey As String, transactionId As String) As ServerResponse
        Return GetDocumentCore(context, pkey, transactionId)
    End Function

    ''' <summary>
    ''' Asks the server for the record without requiring content, cancellable through the request
    ''' token; the caller reads the answer from the response's error code.
    ''' </summary>
    Friend Function ExistsDocumentCore(context As String, id As String, requestToken As RequestCancellationToken) As ServerResponse
        Return Connection.GetDocument(context, id, transactionId:=Nothing, contentRequired:=True, requestToken:=requestToken)
    End Function

    ''' <summary>
    ''' Writes the record's main row, cancellable through the request token. The caller validates
    ''' the response.
    ''' </summary>
    Friend Function UpdateDocument(context As String, dataRow As DataRow, transactionId As String, requestToken As RequestCancellationToken) As ServerResponse
        Return Me.Connection.UpdateDocument(context, dataRow, transactionId, False, requestToken)
    End Function

    ''' <summary>
    ''' Hands the checked-in content to the binarization step. The server's OrphanedFileManager
    ''' picks checked-in content up by itself, so nothing is sent here; the step is logged with
    ''' the content's key so that a missing binarization can be traced.
    ''' </summary>
    Private Sub SetContentForBinarizationStep(doc As MELVANIA.Data.IDataDocument, content As Lib02.Communication.IO.ContentStream)
        MELVANIA.Diagnostics.Logging.Logger.GetOrCreateLogger().Confirm(MELVANIA.Diagnostics.Logging.LogLevel.Debug)?.Log(
            "Content left for binarization.", $"Context: {doc?.Context}; Content: {content?.Detail?.PKey}")
    End Sub

    ''' <summary>
    ''' Opens the connection to the server (see <see cref="OpenConnectionAsync"/>).
    ''' </summary>
    Public Overridable Sub OpenConnection()
        Connect()
    End Sub

End Class
