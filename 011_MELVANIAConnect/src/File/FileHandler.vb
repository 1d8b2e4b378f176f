' Reads, creates, checks in, replaces and deletes document content through the connection of the
' Connector, with synchronous and asynchronous versions of most operations. Each read resolves a
' ResourceInfo through the Connector, fetches a ContentStream and passes it through
' ContentStreamValidation, which turns a failure or a non-OK return code into an exception. Create
' and check-in validate the result, write a CMIS identifier into the VERBDATEI column of the first
' row when REINPKEY is filled, and then log a summary. SetContentStream runs its own sequence:
' read the data row, check out, set content, check in, then update the row. The async methods wrap
' each server request in a Connector.RequestCancellationToken that is disposed once the request
' returns, and several of them return Nothing or an empty string on cancellation instead of
' throwing.
Imports MELVANIA.Connect.Contextual.P6
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Threading.CancellationTokenExtensions
Imports MELVANIA.Core
Imports Lib02.Communication
Imports Lib02.Communication.IO
Imports System.IO
Imports System.Threading
Imports MELVANIA.Documents.Mapping.FileTypes
Imports System.Data
Imports System.Text

Namespace File
Public Class FileHandler
    ''' <summary>
    ''' Set only by the constructor; every server call goes through its Connection, and DoveHash
    ''' refuses to work while it is Nothing.
    ''' </summary>
    Protected Connector As Connector
    ''' <summary>
    ''' Cache behind the DoveHash property, filled on first access.
    ''' </summary>
    Private _doveHash As DoveHash

    Friend Sub New(connector As Connector)
        Me.Connector = connector
    End Sub

    ''' <summary>
    ''' The first access builds a DoveHash from Connector.Connection, and every later access returns
    ''' that same instance.
    ''' </summary>
    Public ReadOnly Property DoveHash() As DoveHash
        Get
            If Connector Is Nothing Then Throw New InvalidOperationException($"{NameOf(Connector)} must be filled")
            If _doveHash Is Nothing Then _doveHash = New DoveHash(Connector.Connection)
            Return _doveHash
        End Get
    End Property

    ''' <summary>
    ''' Returns its argument unchanged when it is usable. Failure is checked before ErrorCode, so a
    ''' failed transfer surfaces as FileException even if the code is also not OK. A non-OK code
    ''' alone becomes a ResponseException whose data carries the server's ErrorText under the key
    ''' "ErrorText".
    ''' </summary>
    Private Function ContentStreamValidation(contentStream As ContentStream) As ContentStream
        If contentStream?.Failure IsNot Nothing Then
            Throw New FileException(contentStream)
        ElseIf contentStream.ErrorCode <> PatConstants.enumReturnCode.OK Then
            Dim exception As New ResponseException(contentStream.ErrorCode)
            exception.AddOrUpdateData("ErrorText", contentStream.ErrorText)
            Throw exception
        End If
        Return contentStream
    End Function
    ''' <summary>
    ''' Fetches object metadata only; the caller owns the returned ContentStream and must dispose
    ''' it, as GetFile does with Using.
    ''' </summary>
    Public Function GetDocument(context As String, id As String) As ContentStream
        Dim resInfo = Connector.GetResourceInfo(context, id)
        Dim contentStream = Connector.Connection.File.GetObject(resInfo)

        Return ContentStreamValidation(contentStream)
    End Function

    ''' <summary>
    ''' Delete failures come back as a returned Exception rather than being thrown.
    ''' </summary>
    Public Function Delete(context As String, data As DataSet) As Exception
        Return Delete(Connector?.GetResourceInfo(context, data))
    End Function

    Public Function Delete(context As String, id As String) As Exception
        ' A null or empty id is treated as nothing to delete, so no server call is made and
        ' Nothing is returned.
        If String.IsNullOrEmpty(id) Then Return Nothing
        Return Delete(Connector?.GetResourceInfo(context, id))
    End Function

    Protected Friend Function Delete(resourceInfo As ResourceInfo) As Exception
        Return Connector.Connection.File.Delete(resourceInfo, True)
    End Function

    ''' <summary>
    ''' Common end of every content read: validates the stream and returns its MIME type.
    ''' </summary>
    Private Function GetContentStream(contentStream As ContentStream) As String
        ContentStreamValidation(contentStream)
        Return contentStream.MimeType
    End Function

    Private Function GetContentStream(objectTypeId As ObjectTypeId, objectId As String, result As Stream) As String
        Dim resourceInfo = Connector.GetResourceInfo(objectTypeId, objectId)
        Return GetContentStream(resourceInfo, result)
    End Function
    ''' <summary>
    ''' The factory lambda hands the server call the caller's own stream, so the content lands in
    ''' result and the caller keeps ownership of it.
    ''' </summary>
    Public Function GetContentStream(resourceInfo As ResourceInfo, result As Stream) As String
        Dim contentStream = Connector.Connection.File.GetContentStream(resourceInfo, Function() result)
        Return GetContentStream(contentStream)
    End Function
    Public Function GetContentStream(id As String, result As Stream) As String
        ' The id-only overload always reads objects of type ObjectTypeId.P6.DOVE.
        Return GetContentStream(ObjectTypeId.P6.DOVE, id, result)
    End Function

    ''' <summary>
    ''' Fetches metadata first so the file can be sized from StreamLength, then downloads the
    ''' content into that file's stream.
    ''' </summary>
    Public Function GetFile(id As String) As MELVANIA.IO.IFile
        Using cs = GetDocument(ObjectTypeId.P6.DOVE, id)
            Dim file = GetStreamFileFactory(cs)
            Try
                GetContentStream(cs.Detail, file.Stream)
            Catch
                ' The half-filled file is disposed before rethrowing, so a caller only ever
                ' receives a completed file; cs itself is disposed by Using on both paths.
                file.Dispose()
                Throw
            End Try
            Return file
        End Using
    End Function

    Private Function GetStreamFileFactory(cs As ContentStream) As MELVANIA.IO.IFile
        ' A default MIME type is replaced by one derived from the file name, and this is written
        ' back into cs, so later readers of cs.MimeType see the derived value.
        If MimeTypes.IsDefault(cs.MimeType) Then
            cs.MimeType = Types.GetMimeTypeByFileName(cs.Name, False)
        End If
        Return MELVANIA.IO.FileFactory.CreateByFileLength(cs.StreamLength, cs.MimeType)
    End Function


    Public Sub SetContentStream(id As String, editedStream As Stream)
        ' Rewinding lets a stream the caller has just written be uploaded from its start.
        editedStream.Position = 0

        ' Format "N" gives 32 hex digits without hyphens; the same ID is passed to GetDocument and
        ' to UpdateDocument.
        Dim transactionID As String = System.Guid.NewGuid.ToString("N")

        Dim response As ServerResponse = Connector.Connection.GetDocument(ObjectTypeId.P6.DOVE, id, transactionID)
        If Not response.ServerErrorCode = PatConstants.enumReturnCode.OK Then Throw New Exception("Server error " & response.ServerErrorCode.ToString & vbCrLf & response.ServerExceptionInfo)
        ' This data set is later filled with the new file infos and its first row is sent back to
        ' the server.
        Dim data As DataSet = response.GetFirstDataOf(ObjectTypeId.P6.DOVE)

        Dim file As ResourceProvider = Connector.Connection.GetResourceProvider(ObjectTypeId.P6.DOVE, id, Nothing, Nothing).Success

        ' When checkout is refused nothing has been locked yet, so the method can throw without
        ' further cleanup.
        If Not file.CheckOut() Then Throw New Exception("Can not checkout " & file.Detail.ObjectId)

        Dim contentStream = file.SetContentStream(editedStream)

        ' Content that cannot be set ends the checkout, so the document is not left locked.
        If contentStream.Failure IsNot Nothing Then
            file.CancelCheckOut()
            Throw contentStream.Failure
        End If

        ' The check-in result replaces the set-content result, and its file infos are the ones
        ' written into data.
        contentStream = file.CheckIn()

        If contentStream.Failure IsNot Nothing Then Throw contentStream.Failure

        contentStream.SetFileInfosInData(data, Connector.Connection.Identity.User)

        ' Only the first row of the first table is sent back.
        response = Connector.Connection.UpdateDocument(ObjectTypeId.P6.DOVE, data.Tables(0).Rows(0), transactionID, False)

        If Not response.ServerErrorCode = PatConstants.enumReturnCode.OK Then Throw New Exception("Server error " & response.ServerErrorCode.ToString & vbCrLf & response.ServerExceptionInfo)
    End Sub

    ''' <summary>
    ''' Validation runs first, so VERBDATEI is written and the entry logged only for a successful
    ''' check-in.
    ''' </summary>
    Private Function CheckInPostProcessing(contentStream As ContentStream, data As DataSet) As ContentStream
        ContentStreamValidation(contentStream)
        SetCmisVerbDateiAfterCheckIn(contentStream, data)
        ' The entry is logged only when Confirm() returns a logger.
        Logger.GetOrCreateLogger().Confirm()?.Log(Connector.CreateLogTitle(contentStream.ErrorCode, "CheckInPostProcessing"), CreateContentStreamLogMessage(contentStream))
        Return contentStream
    End Function

    Public Function CheckIn(context As String, data As DataSet) As ContentStream
        Dim contentStream = Connector.Connection.File.CheckIn(Connector.GetResourceInfo(context, data), True, String.Empty)

        Return CheckInPostProcessing(contentStream, data)
    End Function

    ''' <summary>
    ''' Rewinds the upload stream and names the resource after its PKey. When PKey is null or
    ''' whitespace, a new GUID in "N" form is used instead, so an empty PKey yields a 32-character
    ''' hex name.
    ''' </summary>
    Private Function CreatePreProcessing(context As String, ds As DataSet, stream As Stream) As ResourceInfo
        MELVANIA.IO.Stream.ResetPosition(stream)
        Dim resInfo = Connector.GetResourceInfo(context, ds)
        resInfo = resInfo.Copy(New Dictionary(Of String, Object) From {{"Name", If(String.IsNullOrWhiteSpace(resInfo.PKey), System.Guid.NewGuid.ToString("N"), resInfo.PKey)}})
        Return resInfo
    End Function

    ''' <summary>
    ''' Same order as after check-in: validate, set VERBDATEI, then log.
    ''' </summary>
    Private Sub CreatePostProcessing(contentStream As ContentStream, data As DataSet)
        ContentStreamValidation(contentStream)
        SetCmisVerbDateiAfterCreate(contentStream, data)
        Logger.GetOrCreateLogger().Confirm()?.Log(Connector.CreateLogTitle(contentStream.ErrorCode, "CreatePostProcessing"), CreateContentStreamLogMessage(contentStream))
    End Sub

    ''' <summary>
    ''' Builds one key/value line per property, formatting dates with "g" (short date and short time
    ''' in the current culture). A blank line and a "Detail:" section follow with the resource
    ''' details.
    ''' </summary>
    Private Function CreateContentStreamLogMessage(contentStream As ContentStream) As String
        Dim message As New System.Text.StringBuilder()
        message.AppendKeyValue("MimeType", contentStream.MimeType).AppendLine()
        message.AppendKeyValue("Name", contentStream.Name).AppendLine()
        message.AppendKeyValue("TransferTicket", contentStream.TransferTicket).AppendLine()
        message.AppendKeyValue("SessionId", contentStream.SessionId).AppendLine()
        message.AppendKeyValue("ErrorText", contentStream.ErrorText).AppendLine()
        message.AppendKeyValue("CreatedBy", contentStream.CreatedBy).AppendLine()
        message.AppendKeyValue("CreationDate", contentStream.CreationDate.ToString("g")).AppendLine()
        message.AppendKeyValue("LastModifiedBy", contentStream.LastModifiedBy).AppendLine()
        message.AppendKeyValue("LastModificationDate", contentStream.LastModificationDate.ToString("g")).AppendLine()
        message.AppendLine()
        message.Append("Detail").AppendLine(":")
        message.AppendKeyValue("Context", contentStream.Detail.Context).AppendLine()
        message.AppendKeyValue("LogicalRepositoryId", contentStream.Detail.LogicalRepositoryId).AppendLine()
        message.AppendKeyValue("Container", contentStream.Detail.Container).AppendLine()
        message.AppendKeyValue("PKey", contentStream.Detail.PKey).AppendLine()
        message.AppendKeyValue("OriginalPKey", contentStream.Detail.OriginalPKey).AppendLine()
        Return message.ToString
    End Function

    Public Function Create(context As String, data As DataSet, stream As Stream) As ContentStream
        Dim resInfo = CreatePreProcessing(context, data, stream)
        Dim contentStream = Connector?.Connection.File.Create(resInfo, stream)
        CreatePostProcessing(contentStream, data)
        Return contentStream
    End Function
    ''' <summary>
    ''' True only when the first row of the first table has a REINPKEY value that is neither DBNull
    ''' nor whitespace. A missing set, table, row or column gives False, and so does a value of "
    ''' ".
    ''' </summary>
    Friend Shared Function IsCmisDocument(ByVal dataSet As DataSet) As Boolean
        Dim row As DataRow = dataSet?.Tables?.Cast(Of DataTable)()?.FirstOrDefault()?.AsEnumerable()?.FirstOrDefault()
        Return If(row?.Table?.Columns?.Contains("REINPKEY") = True, Not row.IsNull("REINPKEY") AndAlso Not String.IsNullOrWhiteSpace(CStr(row("REINPKEY"))), False)
    End Function
#Region "Workaround for CMIS documents - ITS-Date >= 12.02.2019"
    ''' <summary>
    ''' After a create, VERBDATEI receives the object's "cmis:ObjectId" property. Rows without
    ''' REINPKEY are left untouched.
    ''' </summary>
    Private Shared Sub SetCmisVerbDateiAfterCreate(cs As ContentStream, ds As DataSet)
        If cs Is Nothing Then Return
        If IsCmisDocument(ds) Then
            Dim row As DataRow = ds?.Tables?.Cast(Of DataTable)()?.FirstOrDefault()?.AsEnumerable()?.FirstOrDefault()
            If row?.Table?.Columns?.Contains("VERBDATEI") = True Then
                row("VERBDATEI") = cs.ExtendedProperty("cmis:ObjectId")
            Else
                ' IsCmisDocument has already proved that the set, table and row exist, so in
                ' practice these lines report the missing VERBDATEI column inside an
                ' ImportException.
                Dim details As New StringBuilder()
                details.AppendLine($"DataSet valid:{vbTab}{vbTab}{ds IsNot Nothing}")
                details.AppendLine($"DataTable valid:{vbTab}{vbTab}{ds?.Tables?.Count > 0}")
                details.AppendLine($"DataRow valid:{vbTab}{vbTab}{ds?.Tables?.Cast(Of DataTable)()?.FirstOrDefault()?.Rows?.Count > 0}")
                details.AppendLine($"Contains VERBDATEI:{vbTab}{ds?.Tables?.Cast(Of DataTable)()?.FirstOrDefault()?.Columns?.Contains("VERBDATEI")}")
                Throw New ImportException(details.ToString)
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a check-in, VERBDATEI receives "cmis:versionseriesid" instead of the object id written
    ''' after a create.
    ''' </summary>
    Private Shared Sub SetCmisVerbDateiAfterCheckIn(cs As ContentStream, ds As DataSet)
        If cs Is Nothing Then Return
        If IsCmisDocument(ds) Then
            If ds?.Tables?.Cast(Of DataTable)()?.FirstOrDefault()?.Columns?.Contains("VERBDATEI") = True Then
                ds.Tables(0).Rows(0)("VERBDATEI") = cs.ExtendedProperty("cmis:versionseriesid")
            Else
                Dim details As New StringBuilder()
                details.AppendLine($"DataSet valid:{vbTab}{vbTab}{ds IsNot Nothing}")
                details.AppendLine($"DataTable valid:{vbTab}{vbTab}{ds?.Tables?.Count > 0}")
                details.AppendLine($"DataRow valid:{vbTab}{vbTab}{ds?.Tables?.Cast(Of DataTable)()?.FirstOrDefault()?.Rows?.Count > 0}")
                details.AppendLine($"Contains VERBDATEI:{vbTab}{ds?.Tables?.Cast(Of DataTable)()?.FirstOrDefault()?.Columns?.Contains("VERBDATEI").ToString}")
                Throw New ImportException(details.ToString)
            End If
        End If
    End Sub
#End Region

#Region "Async"
    Public Async Function DeleteAsync(context As String, id As String, cancellationToken As CancellationToken) As Task(Of Exception)
        If String.IsNullOrEmpty(id) Then Return Nothing
        Return Await DeleteAsync(Connector?.GetResourceInfo(context, id), cancellationToken)
    End Function

    ''' <summary>
    ''' Adapts the Begin/End pair of the file API to a Task. The request token ties the caller's
    ''' token to the connection and is disposed only after the awaited delete finishes.
    ''' </summary>
    Protected Async Function DeleteAsync(resourceInfo As ResourceInfo, cancellationToken As CancellationToken) As Task(Of Exception)
        Using rCancellationToken As New Connector.RequestCancellationToken(Connector.Connection, cancellationToken)
            Return Await Task.Factory.FromAsync(Of ResourceInfo, Boolean, ThinClient.RequestToken, Exception)(AddressOf Connector.Connection.File.BeginDelete, AddressOf Connector.Connection.File.EndDelete, resourceInfo, True, rCancellationToken, Nothing)
        End Using
    End Function

    Private Async Function GetContentStreamAsync(objectTypeId As ObjectTypeId, objectId As String, result As Stream, cancellationToken As CancellationToken) As Task(Of String)
        Dim resourceInfo = Await Connector.GetResourceInfoAsync(objectTypeId, objectId, cancellationToken)
        ' A cancellation seen after resolving returns an empty MIME type instead of throwing.
        If CheckCancellationRequest(cancellationToken) Then Return String.Empty
        Return Await GetContentStreamAsync(resourceInfo, result, cancellationToken)
    End Function

    Private Async Function GetContentStreamAsync(resourceInfo As ResourceInfo, result As Stream, cancellationToken As CancellationToken) As Task(Of String)
        Dim contentStream As ContentStream
        Dim connection = Connector?.Connection
        Using rCancellationToken As New Connector.RequestCancellationToken(connection, cancellationToken)
            ' Task.Run moves the blocking download to the thread pool; its own token only stops a
            ' task that has not started yet, and the request token handles cancellation once the
            ' request is running.
            contentStream = Await Task.Run(Function() connection.File.GetContentStream(resourceInfo, Function() result, Nothing, Nothing, rCancellationToken), cancellationToken)
        End Using
        ' A cancelled download returns String.Empty without validating the stream.
        If CheckCancellationRequest(cancellationToken) Then Return String.Empty
        Return GetContentStream(contentStream)
    End Function
    Public Async Function GetContentStreamAsync(id As String, result As Stream) As Task(Of String)
        Return Await GetContentStreamAsync(id, result, CancellationToken.None)
    End Function

    Public Async Function GetContentStreamAsync(id As String, result As Stream, ct As CancellationToken) As Task(Of String)
        Return Await GetContentStreamAsync(ObjectTypeId.P6.DOVE, id, result, ct)
    End Function

    ''' <summary>
    ''' Mirrors GetFile, but a Nothing from GetDocumentAsync (its cancellation signal) is turned
    ''' into OperationCanceledException.
    ''' </summary>
    Public Async Function GetFileAsync(id As String, ct As CancellationToken) As Task(Of MELVANIA.IO.IFile)
        Dim file As MELVANIA.IO.IFile
        Using cs = Await GetDocumentAsync(ObjectTypeId.P6.DOVE, id, ct)
            If cs Is Nothing Then Throw New OperationCanceledException(ct)
            file = GetStreamFileFactory(cs)
            Try
                ' The MIME type returned here is not used; only the filling of file.Stream
                ' matters.
                Await GetContentStreamAsync(cs.Detail, file.Stream, ct)
            Catch
                file.Dispose()
                Throw
            End Try
            Return file
        End Using
    End Function

    Public Async Function CheckInAsync(context As String, data As DataSet) As Task(Of ContentStream)
        Return Await CheckInAsync(context, data, CancellationToken.None)
    End Function

    Public Async Function CheckInAsync(context As String, data As DataSet, ByVal ct As CancellationToken) As Task(Of ContentStream)
        Dim contentStream As ContentStream
        Using rCancellationToken As New Connector.RequestCancellationToken(Connector.Connection, ct)
            ' The ResourceInfo is resolved inside the pool task, so that lookup also runs off the
            ' caller's thread.
            contentStream = Await Task.Run(Function() Connector.Connection.File.CheckIn(Connector.GetResourceInfo(context, data), True, String.Empty, rCancellationToken), ct)
        End Using
        Return CheckInPostProcessing(contentStream, data)
    End Function

    Public Async Function CreateAsync(context As String, data As DataSet, stream As Stream, ByVal cancellationToken As CancellationToken) As Task(Of ContentStream)
        Dim connection = Connector?.Connection
        ' Pre-processing runs synchronously, so the stream is rewound and the name chosen before
        ' the upload task starts.
        Dim resInfo = CreatePreProcessing(context, data, stream)
        Dim contentStream As ContentStream
        Using rCancellationToken As New Connector.RequestCancellationToken(connection, cancellationToken)
            contentStream = Await Task.Run(Function() connection.File.Create(resInfo, stream, Nothing, Nothing, rCancellationToken), cancellationToken)
        End Using
        CreatePostProcessing(contentStream, data)
        Return contentStream
    End Function

    Public Async Function GetDocumentAsync(context As String, id As String, cancellationToken As CancellationToken) As Task(Of ContentStream)
        Dim resInfo = Await Connector.GetResourceInfoAsync(context, id, cancellationToken)
        ' Cancellation during the lookup returns Nothing, so callers must check for Nothing before
        ' use.
        If CheckCancellationRequest(cancellationToken) Then Return Nothing
        Dim contentStream As ContentStream
        Using rCancellationToken As New Connector.RequestCancellationToken(Connector.Connection, cancellationToken)
            contentStream = Await Threading.Thread.RunAsync(AddressOf Connector.Connection.File.GetObject, resInfo, rCancellationToken, cancellationToken)
            ' A result that arrives after cancellation is disposed here, so a Nothing return never
            ' leaves an open stream with the caller.
            If CheckCancellationRequest(cancellationToken) Then
                contentStream?.Dispose()
                Return Nothing
            End If
            Return ContentStreamValidation(contentStream)
        End Using
    End Function

    Public Async Function DeleteAsync(context As String, data As DataSet, cancellationToken As CancellationToken) As Task(Of Exception)
        ' Like the synchronous overload, this resolves the resource from the data set and returns
        ' any failure instead of throwing it.
        Return Await DeleteAsync(Connector?.GetResourceInfo(context, data), cancellationToken)
    End Function
#End Region

End Class
End Namespace
