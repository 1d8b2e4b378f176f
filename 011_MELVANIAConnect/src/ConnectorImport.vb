' Imports a file as a P6.DOVE document. A new document is prepared, its content stream is created
' and checked in, file information is written into the data, and the record is then created on the
' server under a transaction id. Nested documents are imported before their parent, all under one
' transaction id, and the resulting key is written back to the document or import arguments. A
' hash entry is registered afterwards on a best-effort basis.
Imports System.IO
Imports MELVANIA.Data
Imports MELVANIA.Diagnostics.Logging

Partial Public Class Connector

    Public Function ImportFile(doc As P6.DOVE.IDocument) As Boolean Implements IImportConnector.ImportFile

        ' Each top-level call starts a new transaction id made from a fresh GUID.
        Return ImportFile(doc, Guid.NewGuid.ToString)

    End Function

    Public Function ImportFile(ByVal doc As P6.DOVE.IDocument, ByVal transactionId As String) As Boolean
        If doc Is Nothing Then Throw New ArgumentNullException(NameOf(doc))
        Dim result As Boolean

        If doc.Children?.Count > 0 Then
            ' Children reuse the parent's transaction id and are imported before the parent
            ' itself.
            For Each containedDoc As P6.DOVE.IDocument In doc.Children
                result = result And ImportFile(containedDoc, transactionId)
            Next
        End If

        Using importArgs = MELVANIA.Connect.File.ImportArgumentsFactory.Create(doc)
            result = ImportFile(importArgs, transactionId)

            ' The key is copied back before the arguments are disposed at the end of the Using
            ' block.
            doc.Id = importArgs.ImportPkey

        End Using

        Return result
    End Function

    Public Function ImportFile(importArgs As MELVANIA.Connect.File.ImportArguments) As Boolean

        Return ImportFile(importArgs, Guid.NewGuid.ToString)

    End Function

    Public Function ImportFile(importArgs As MELVANIA.Connect.File.ImportArguments, ByVal transactionId As String) As Boolean

        Dim dataDocument As IDataDocument = Nothing

        Try
            If importArgs Is Nothing Then Throw New ArgumentNullException(NameOf(importArgs))

            ' The context check ignores case, so "p6.dove" is accepted as well.
            If Not String.Compare(importArgs.Context, "P6.DOVE", StringComparison.OrdinalIgnoreCase) = 0 Then
                Throw New NotSupportedException("Contexts other than P6.DOVE are not supported yet")
            End If

            If importArgs.Stream Is Nothing Then Throw New InvalidOperationException($"FileStream of {NameOf(importArgs)}  may not be empty")


            dataDocument = NewDocument(importArgs)

            Dim contentStream As Lib02.Communication.IO.ContentStream = File.Create(importArgs.Context, dataDocument.Data, importArgs.Stream)
            ' Create stores the stream, and CheckIn then supplies the content stream whose details
            ' are written into the data before the record is created.
            contentStream = File.CheckIn(importArgs.Context, dataDocument.Data)


            contentStream.SetFileInfosInData(dataDocument.Data, Connection.Identity.User)

            If contentStream.Detail Is Nothing Then Throw New ImportException($"{NameOf(contentStream)}.{NameOf(contentStream.Detail)} is empty")

            ' Only the first main-table row is sent, and the returned document replaces the
            ' prepared one, so its Id is the server's key.
            dataDocument = CreateDocument(dataDocument, transactionId)


            importArgs.ImportPkey = dataDocument.Id
            Try
                ' Hash registration is best effort: any failure except a thread abort is only
                ' logged, and the import still counts as done.
                If Not String.IsNullOrEmpty(importArgs.ImportPkey) AndAlso importArgs.PO6DoveHash IsNot Nothing Then
                    importArgs.PO6DoveHash.DoVeId = importArgs.ImportPkey
                    importArgs.PO6DoveHash.FileNameBase = Path.GetFileNameWithoutExtension(contentStream.Name)
                    File.DoveHash.Add(importArgs.PO6DoveHash, transactionId)
                End If
            Catch tae As System.Threading.ThreadAbortException
                Throw
            Catch ex As Exception
                Logger.Log(ex)
            End Try

        Catch tae As System.Threading.ThreadAbortException
            ' An aborted thread removes the partly created document. The runtime raises
            ' ThreadAbortException again after this block, while other exceptions propagate
            ' without cleanup.
            If dataDocument IsNot Nothing Then DeleteDocument(dataDocument.Context, dataDocument.Id)
        End Try
        ' True is returned whenever the method finishes without an exception.
        Return True
    End Function

    Public Function CreateDocument(ByVal document As Data.IDataDocument, ByVal transactionId As String) As Data.IDocument

        Dim serverResponse = Me.Connection.CreateDocument(document.Context, document.Data.MainTable.Rows(0), transactionId, False, Nothing, Nothing)
        Return CreateDocumentPostProcessing(serverResponse)
    End Function

    Private Function CreateDocumentPostProcessing(serverResponse As Lib02.Communication.ServerResponse) As IDataDocument
        Dim dataDocument = CreateDataDocument(ServerResponseValidation(serverResponse))

        ' The response is logged only when Confirm returns a logger for Debug.
        Logger.GetOrCreateLogger.Confirm(LogLevel.Debug)?.Log(CreateLogTitle(serverResponse.ServerErrorCode, NameOf(CreateDocumentPostProcessing)), CreateServerResponseLogMessage(serverResponse, dataDocument), NameOf(Connector))

        Return dataDocument
    End Function

End Class
