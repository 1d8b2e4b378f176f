' Builds data documents from server responses and carries documents through creation, deletion and
' existence checks. Every Create and TryCreate overload ends in CreateDataDocumentCore, which
' wraps the server document's data and makes sure there is a main-table row and an id. For an
' import, NewDocument first requests a document with the import's parameters and lets the import's
' template choice answer any modal list. If no main row comes back, it falls back to a plain
' request by context, and finally stamps the file name and merges the import's data. Deletion
' removes a P6.DOVE file before the server record, and the existence check maps server return
' codes to True, False or an exception.
Imports MELVANIA.Documents
Imports MELVANIA.Diagnostics.Logging

Imports Lib04

Partial Public Class Connector

#Region " Methods "

    ''' <summary>
    ''' Throws for a missing response, whereas the TryCreate overloads return Nothing for a missing
    ''' response or document.
    ''' </summary>
    Public Shared Function CreateDataDocument(response As Lib02.Communication.ServerResponse) As Data.IDataDocument
        If response Is Nothing Then Throw New ArgumentNullException(NameOf(response))

        Return CreateDataDocument(response.FirstDocument)
    End Function

    Public Shared Function TryCreateDataDocument(response As Lib02.Communication.ServerResponse) As Data.IDataDocument
        Return TryCreateDataDocument(response?.FirstDocument)
    End Function

    Public Shared Function TryCreateDataDocument(response As Lib02.Communication.ServerResponse, ByVal context As String) As Data.IDataDocument
        ' The context overload picks the first document of the given context instead of simply the
        ' first document.
        Return TryCreateDataDocument(response?.GetFirstDocumentOf(context, True))
    End Function


    Public Shared Function CreateDataDocument(doc As Lib02.Communication.ServerDocument) As Data.IDataDocument
        If doc Is Nothing Then Throw New ArgumentNullException(NameOf(doc))

        Return CreateDataDocumentCore(doc)
    End Function


    Public Shared Function TryCreateDataDocument(doc As Lib02.Communication.ServerDocument) As Data.IDataDocument
        If doc Is Nothing Then Return Nothing
        Return CreateDataDocumentCore(doc)
    End Function

    Private Shared Function CreateDataDocumentCore(doc As Lib02.Communication.ServerDocument) As Data.IDataDocument

        Dim docDataSet As New Data.DocumentDataSet(doc.Data)
        ' The id column and main table name must be set before MainTable is used below, because
        ' they tell the data set which table and column hold the record.
        docDataSet.MainTableIdColumn = doc.CaptionColumn
        docDataSet.MainTableName = doc.MainTablename

        Dim id As String
        ' An empty main table gets one new row carrying a generated id, so callers can always read
        ' row 0 and the document always has an id.
        If docDataSet.MainTable.Rows.Count.Equals(0) Then
            Dim workingRow As DataRow = docDataSet.MainTable.NewRow
            id = GenGUID(docDataSet.MainTableName)
            workingRow.SetField(docDataSet.MainTableIdColumn, id)
            docDataSet.MainTable.Rows.Add(workingRow)
        Else
            ' Otherwise the id is read from the caption column of the first row.
            id = Data.DataTableExtensions.GetValue(Of String)(docDataSet.MainTable, 0, doc.CaptionColumn)

        End If

        Return New Data.DataDocument(doc.Context, id, docDataSet)

    End Function

    ''' <summary>
    ''' Names are compared case-sensitively. "PROJECT" and "LKOSST01" get a 32-digit hex GUID
    ''' without hyphens (format "N"), "LKOS" gets only the first 12 of those digits, and any other
    ''' table gets an empty string.
    ''' </summary>
    Private Shared Function GenGUID(ByVal tablename As String) As String
        Dim guid As String = ""
        If tablename.Equals("PROJECT") Then
            guid = System.Guid.NewGuid.ToString("N")
        End If
        If tablename.Equals("LKOS") Then
            guid = ""
            guid = System.Guid.NewGuid.ToString("N").Substring(0, 12)
        End If
        If tablename.Equals("LKOSST01") Then
            guid = System.Guid.NewGuid.ToString("N")
        End If


        Return guid
    End Function


    ''' <summary>
    ''' Throws for a missing context, but returns False for a blank id so callers skip the server
    ''' and treat the document as absent.
    ''' </summary>
    Protected Function DocumentPreValidation(context As String, id As String) As Boolean
        If String.IsNullOrEmpty(context) Then Throw New ArgumentNullException(NameOf(context))

        Return Not String.IsNullOrWhiteSpace(id)
    End Function

    Public Function NewDocument(ByVal importArgs As MELVANIA.Connect.File.ImportArguments) As MELVANIA.Data.IDataDocument Implements IImportConnector.NewDocument
        If importArgs Is Nothing Then Throw New ArgumentNullException(NameOf(importArgs))
        Dim serverResponse As Lib02.Communication.ServerResponse = Nothing

        Dim serverParameterCollection = importArgs.ToServerParameterCollection

        ' Without server parameters the first attempt is skipped, serverResponse stays Nothing,
        ' and the fallback below runs.
        If serverParameterCollection IsNot Nothing Then


            serverResponse = NewDocumentCore(importArgs.Context, serverParameterCollection)
            ' May replace the response with a second request built from the template the import
            ' chose.
            serverResponse = NewDocumentTemplateValidation(serverResponse, serverParameterCollection, importArgs)

        End If

        ' A response that yields no main-table row, or none at all, is replaced by a plain request
        ' for the context, and only that fallback gets its VERBDATEI filled from the import path.
        If Not NewDocumentValidation(serverResponse) Then
            serverResponse = NewDocumentCore(importArgs.Context)
            NewDocumentValidation(serverResponse, importArgs.Path)

        End If

        Return NewDocumentPostProcessing(serverResponse, importArgs.Data, importArgs.Path)


    End Function

    Private Function NewDocumentValidation(response As Lib02.Communication.ServerResponse) As Boolean
        If response Is Nothing Then Return False
        ' The nullable comparison is Nothing when no document or table exists, and
        ' GetValueOrDefault turns that into False.
        Return (TryCreateDataDocument(response)?.Data?.MainTable?.Rows.Count > 0).GetValueOrDefault
    End Function

    Private Sub NewDocumentValidation(serverResponse As Lib02.Communication.ServerResponse, path As String)
        Dim serverDocument = serverResponse.FirstDocument

        ' Only P6.DOVE documents carry VERBDATEI here; other contexts are left untouched.
        If Not String.Equals(serverDocument?.Context, "P6.DOVE", StringComparison.Ordinal) Then Exit Sub

        Dim dataSet = serverDocument.Data
        Dim dataTable = dataSet?.Tables(serverDocument.MainTablename)

        If dataTable?.Rows?.Count > 0 Then
            Dim mainRow = dataTable.Rows(0)

            ' An empty VERBDATEI takes the import file's name. A name without an extension takes
            ' the path's extension: "Report" with path "in\scan.pdf" becomes "Report.pdf".
            If mainRow.IsNull("VERBDATEI") OrElse String.IsNullOrEmpty(Global.System.Convert.ToString(mainRow("VERBDATEI"))) Then
                mainRow("VERBDATEI") = System.IO.Path.GetFileName(path)
            Else
                Dim fileName = Global.System.Convert.ToString(mainRow("VERBDATEI"))

                If String.IsNullOrEmpty(System.IO.Path.GetExtension(fileName)) Then
                    mainRow("VERBDATEI") = fileName & System.IO.Path.GetExtension(path)
                End If
            End If
        End If
    End Sub

    Private Function NewDocumentTemplateValidation(response As Lib02.Communication.ServerResponse, serverParameterCollection As Lib02.Communication.ServerParameterCollection, importArguments As MELVANIA.Connect.File.ImportArguments) As Lib02.Communication.ServerResponse
        Dim modifiedServerParameterCollection = NewDocumentTemplateValidationCore(response, serverParameterCollection, importArguments)
        ' Nothing means the server asked for no template choice, so the first response is kept as
        ' is.
        If modifiedServerParameterCollection IsNot Nothing Then
            Return NewDocumentCore(importArguments.Context, modifiedServerParameterCollection)

        Else
            Return response

        End If
    End Function


    Private Function NewDocumentTemplateValidationCore(response As Lib02.Communication.ServerResponse, serverParameterCollection As Lib02.Communication.ServerParameterCollection, importArguments As MELVANIA.Connect.File.ImportArguments) As Lib02.Communication.ServerParameterCollection
        ' A "PS.MODALLIST" data set in the response means the server offers templates to choose
        ' from.
        Dim dataSet = response.GetFirstDataOf("PS.MODALLIST")

        If dataSet IsNot Nothing Then


            Dim feedbacks As New List(Of Responses.IFeedback)
            ' Server feedback of levels 1 and 2 is passed to the chooser together with the list,
            ' each entry tagged with its level.
            feedbacks.AddRange(response.FeedbackList(1).Select(Function(x) New Responses.Feedback(1, x)))
            feedbacks.AddRange(response.FeedbackList(2).Select(Function(x) New Responses.Feedback(2, x)))

            Dim modId = importArguments.NewItemTemplateChoice.Choose(dataSet, feedbacks)

            ' An empty choice aborts the import with an exception instead of creating a document
            ' without a template.
            If String.IsNullOrEmpty(modId) Then Throw New NewItemTemplateChoiceException.InvalidChoiceException(modId)

            ' TryCast yields Nothing for other parameter types, so description and data references
            ' are then dropped and the original file name falls back to the import path's file
            ' name.
            Dim newParams = TryCast(serverParameterCollection, Lib02.Communication.ServerParameterCollection.NewResourceDocumentParameterCollection)

            Dim newPkeys = New Lib02.Communication.ServerParameterCollection.NewResourceDocumentParameterCollection.PatternPKey(modId) With {.Description = newParams?.Description,
                                                                                                                               .OriginalFileName = If(newParams?.OriginalFileName, System.IO.Path.GetFileName(importArguments.Path)),
                                                                                                                               .DataReferences = newParams?.DataReferences}


            Logger.GetOrCreateLogger.Confirm(LogLevel.Info)?.Log(importArguments.CreatePatternLogTitle(NameOf(Lib02.Communication.ServerParameterCollection.NewResourceDocumentParameterCollection.PatternPKey)), importArguments.CreatePatternLogMessage(newPkeys).ToString, NameOf(Connector))

            Return newPkeys

        End If
        Return Nothing


    End Function

    Private Function NewDocumentPostProcessing(ByVal serverResponse As Lib02.Communication.ServerResponse) As Data.IDataDocument
        Return NewDocumentPostProcessing(serverResponse, Nothing, String.Empty)
    End Function

    Protected Function NewDocumentPostProcessing(ByVal serverResponse As Lib02.Communication.ServerResponse, ByVal inputData As DataSet, path As String) As Data.IDataDocument

        ' Throws when the response is missing.
        Dim newDataDocument As Data.IDataDocument = CreateDataDocument(serverResponse)

        ' The file name is written only for CMIS documents, and an empty path leaves VERBDATEI as
        ' the server returned it.
        If Not String.IsNullOrEmpty(path) Then
            SetCmisVerbDateiFromFileName(newDataDocument, System.IO.Path.GetFileName(path))
        End If

        MergeDataSet(inputData, newDataDocument.Data)

        Logger.GetOrCreateLogger.Confirm(LogLevel.Info)?.Log(CreateLogTitle(serverResponse.ServerErrorCode, NameOf(NewDocumentPostProcessing)), CreateServerResponseLogMessage(serverResponse, newDataDocument), NameOf(Connector))

        Return newDataDocument
    End Function

    Private Sub SetCmisVerbDateiFromFileName(dataDocument As Data.IDataDocument, fileName As String)
        ' Non-CMIS documents pass through unchanged; a CMIS document without a main row throws an
        ' ImportException listing which parts of the data were present.
        If MELVANIA.Connect.File.FileHandler.IsCmisDocument(dataDocument.Data) Then
            Dim cmisData = dataDocument.Data.MainTable

            If cmisData?.Rows?.Count > 0 Then
                cmisData.Rows(0).Item("VERBDATEI") = fileName

            Else
                Dim details As New System.Text.StringBuilder

                details.AppendLine($"DataSet valid: {(dataDocument IsNot Nothing).ToString}")
                details.AppendLine($"DataTable valid: {(cmisData IsNot Nothing).ToString}")
                details.AppendLine($"DataRow valid: {(cmisData?.Rows?.Count > 0).ToString}")
                details.AppendLine($"Contains {NameOf(Data.DocumentViewTable.VERBDATEI)}: {(cmisData?.Columns?.Contains(NameOf(Data.DocumentViewTable.VERBDATEI))).ToString}")
                Throw New ImportException(details.ToString)

            End If
        End If
    End Sub

    Private Sub SetCmisVerbDateiFromFileName(response As Lib02.Communication.ServerResponse, fileName As String)
        SetCmisVerbDateiFromFileName(CreateDataDocument(response), fileName)
    End Sub

    Public Function NewDocument(context As String) As Data.IDataDocument Implements IExportConnector.NewDocument
        Return NewDocumentPostProcessing(NewDocumentCore(context))
    End Function

    Private Function NewDocumentCore(ByVal context As String) As Lib02.Communication.ServerResponse
        ' The DirectCast picks the string overload of NewDocument, so no server parameters are
        ' sent.
        Return ServerResponseValidation(Me.Connection.NewDocument(context, DirectCast(Nothing, String), Nothing))
    End Function

    Protected Function NewDocumentCore(ByVal context As String, ByVal serverParams As Lib02.Communication.ServerParameterCollection) As Lib02.Communication.ServerResponse
        Return ServerResponseValidation(Me.Connection.NewDocument(context, serverParams, Nothing))
    End Function

    Public Sub DeleteDocument(context As String, id As String) Implements Connector.IDocumentDataSource.DeleteDocument
        If DocumentPreValidation(context, id) Then
            ' For P6.DOVE the stored file is deleted first, and a file handler error stops the
            ' method before the server record is touched.
            DeleteFileDocument(context, id)

            ' The record is deleted only when the server still reports it, so deleting an absent
            ' id does nothing beyond the file step.
            If ExistsDocumentCore(context, id) Then
                ServerResponseValidation(Connection.DeleteDocument(context, id, Nothing, False, False, Nothing))
            End If
        End If
    End Sub

    Private Sub DeleteFileDocument(context As String, id As String)
        If String.Equals("P6.DOVE", context, StringComparison.Ordinal) Then
            Dim fileHandlerError = File.Delete(context, id)
            If fileHandlerError IsNot Nothing Then Throw New ResponseException(fileHandlerError)
        End If
    End Sub

    Public Sub DeleteDocument(ByVal doc As MELVANIA.Data.IDocument) Implements IImportConnector.DeleteDocument, MELVANIA.Data.IDocumentContext.DeleteDocument
        If doc Is Nothing Then Throw New ArgumentNullException(NameOf(doc))
        DeleteDocument(doc.Context, doc.Id)
        ' Clearing the id leaves the object without a reference to the deleted record.
        doc.Id = String.Empty
    End Sub

    Protected Function ExistsDocumentCore(ByVal context As String, ByVal id As String) As Boolean

        ' The document is fetched only to read the return code.
        Dim response As Lib02.Communication.ServerResponse = Connection.GetDocument(context, id, CType(Nothing, String), Nothing, Nothing, Nothing, Nothing, True, Nothing)

        ' Not found gives False, OK gives True, and any other code is raised as a
        ' ResponseException rather than being read as absence.
        Select Case response.ServerErrorCode
            Case PatConstants.enumReturnCode.SERVER_SKEYNOTFOUND
                Return False
            Case PatConstants.enumReturnCode.SERVER_OK
                Return True
            Case Else
                Throw New ResponseException(response)
        End Select

    End Function

    Public Function ExistsDocument(context As String, id As String) As Boolean Implements IExportConnector.ExistsDocument
        If DocumentPreValidation(context, id) Then
            Return ExistsDocumentCore(context, id)
        End If
        Return False
    End Function

    Public Function ExistsDocument(doc As MELVANIA.Data.IDocument) As Boolean Implements IExportConnector.ExistsDocument, MELVANIA.Data.IDocumentContext.ExistsDocument
        ' A missing document passes a Nothing context, which makes DocumentPreValidation throw
        ' ArgumentNullException.
        Return ExistsDocument(doc?.Context, doc?.Id)
    End Function


#End Region


End Class
