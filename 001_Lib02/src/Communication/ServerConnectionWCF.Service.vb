Imports System.Threading
Imports System.Windows.Forms

Imports Lib02.Communication.IO
Imports Lib02.Security

Imports PatConstants


Namespace Communication

  Partial Public Class ServerConnectionWCF

    ''' <summary>
    ''' Carries out the server calls of the WCF connection through one lazily created service
    ''' client. The Service property creates that client on first use and recreates it when the Url
    ''' changes, and each call wrapper returns Nothing, 0 or False when no client is available.
    ''' Files move in numbered parts: uploads split a local file into 100 MiB parts, and downloads
    ''' request parts until the last one and append them to one file. Generic queries run inline or
    ''' on the thread pool, and the client's connection events are forwarded unchanged.
    ''' </summary>
    Public Event ConnectionOpening(thread As System.Threading.Thread)
    Public Event ConnectionOpened(thread As System.Threading.Thread)
    Public Event ConnectionClosing(thread As System.Threading.Thread)
    Public Event ConnectionClosed(thread As System.Threading.Thread)
    Public Event ConnectionFaulted()

    ''' <summary>
    ''' The channel to the WCF service which represents the current connection.
    ''' </summary>
    Private WithEvents _service As PatWinServiceWCFClientMT
    ''' <summary>
    ''' The url path.
    ''' </summary>
    Private _serviceUrl As String
    ''' <summary> Callback members in server events </summary>
    Dim _callback As Callback

#Region "file transfer"

    Protected Overrides Sub Uploadfile(filestream As UploadStream)

      ' Reads Service once into a local so the check and the call use the same client even if
      ' _service is replaced meanwhile.
      Dim client As PatWinServiceWCFClientMT = Service
      If client IsNot Nothing Then
        client.UploadFile(filestream)
      End If

    End Sub

    ''' <summary>
    ''' Failures are reported through ex instead of being thrown; parts sent before the failure stay
    ''' sent.
    ''' </summary>
    Public Overrides Sub Uploadfile(filename As String, ds As DataSet, isDirectUpload As Boolean, ByRef ex As Exception, Optional uploadGuid As String = Nothing)

      Dim request As New UploadStream()
      request.IsDirectUpload = isDirectUpload
      request.SessionId = Session.SessionId
      request.ExternalResourceInfo = ds
      If String.IsNullOrEmpty(uploadGuid) Then
        ' Without a caller-supplied id each upload gets a fresh GUID in "N" format, which ties all
        ' parts of this file together.
        request.UploadGuid = Guid.NewGuid().ToString("N")
      Else
        request.UploadGuid = uploadGuid
      End If

      Dim inputStream As System.IO.Stream = Nothing
      Dim reader As System.IO.BinaryReader = Nothing
      ' 104857600 bytes is 100 MiB per part.
      Dim partSize As Integer = 104857600
      Try
        Try
          inputStream = System.IO.File.Open(filename, System.IO.FileMode.Open, System.IO.FileAccess.Read)
          ' Integer division plus one for any remainder: a 250 MiB file gives 2 whole parts, and
          ' the 50 MiB remainder makes it 3; an empty file gives 0 parts and nothing is sent.
          Dim partCount As Integer = CInt(inputStream.Length \ partSize)
          If inputStream.Length Mod partSize > 0 Then partCount += 1
          request.Parts = partCount
          inputStream.Position = 0
          For part As Integer = 1 To partCount
            Dim partStream As New System.IO.MemoryStream()
            Dim bytesRead As Integer = 0
            partStream.Position = 0
            Dim buffer() As Byte
            Dim count As Integer
            ' Fills the part with 64-byte reads until the part size is reached or the file ends,
            ' so only the last part can be shorter.
            Do While bytesRead < partSize AndAlso inputStream.Position < inputStream.Length
              buffer = CType(Array.CreateInstance(GetType(Byte), 64), Byte())
              count = inputStream.Read(buffer, 0, buffer.Length)
              partStream.Write(buffer, 0, count)
              bytesRead += buffer.Length
            Loop
            ' Rewinds so the transport reads the part from its start.
            partStream.Position = 0
            request.CurrentPart = part
            request.DataStream = partStream
            Try
              ' A failure to read the length is ignored and StreamLength keeps its earlier value.
              request.StreamLength = partStream.Length
            Catch
            End Try
            ' The same request object is reused for each part; only CurrentPart, DataStream and
            ' StreamLength change between calls.
            Uploadfile(request)
          Next
        Catch uploadError As Exception
          ex = uploadError
        End Try
      Finally
        ' Closed whether all parts were sent or an error was caught.
        If inputStream IsNot Nothing Then inputStream.Close()
        If reader IsNot Nothing Then reader.Close()
      End Try

    End Sub

    Protected Overrides Function DownloadFile(dlReq As DownloadRequest) As DownloadStream

      Dim client As PatWinServiceWCFClientMT = Service
      ' Returns Nothing when there is no client, which the part loop below treats as the end.
      If client Is Nothing Then
        Return Nothing
      End If

      Return client.DownloadFile(dlReq)

    End Function

    ''' <summary>
    ''' Returns the server's own FilePath at once when one is sent; otherwise writes the parts into
    ''' a local file and returns its path, or Nothing when the first response is Nothing.
    ''' </summary>
    Public Overrides Function DownloadFile(dsExtRes As DataSet, destFolder As String, Optional destFilename As String = Nothing) As String

      Dim response As DownloadStream = Nothing
      Dim filePath As String = Nothing
      Dim part As Integer = 0
      Do
        ' The first request asks for part 0; each later request asks for the part after the one
        ' last received.
        Dim request As New DownloadRequest() With {.sessionId = Session.SessionId, .dsExtRes = dsExtRes, .Part = part}
        response = DownloadFile(request)
        If response Is Nothing Then Exit Do
        If Not String.IsNullOrEmpty(response.FilePath) Then Return response.FilePath
        ' The target path is fixed by the first response: the folder defaults to the temp folder,
        ' and the name to the server's file name, then to the name of a newly created temp file.
        If String.IsNullOrEmpty(filePath) Then
          If String.IsNullOrEmpty(destFolder) Then destFolder = System.IO.Path.GetTempPath()
          If String.IsNullOrEmpty(destFilename) Then destFilename = response.Filename
          If String.IsNullOrEmpty(destFilename) Then destFilename = System.IO.Path.GetFileName(System.IO.Path.GetTempFileName())
          filePath = System.IO.Path.Combine(destFolder, destFilename)
        End If
        ' A part numbered 1 or lower creates or overwrites the file and later parts append; with
        ' Parts = 3 and CurrentPart 1, 2, 3, part 1 creates the file, 2 and 3 extend it, and the
        ' loop stops after 3.
        If response IsNot Nothing AndAlso response.DataStream IsNot Nothing Then WriteStream(response.DataStream, filePath, (response.CurrentPart > 1))
        part = response.CurrentPart + 1
      Loop Until response Is Nothing OrElse response.CurrentPart = response.Parts

      Return filePath

    End Function

    Public Overrides Sub DownloadFile(fileUri As String, destinationPath As String)

      ' Only Filename is set, so this request carries no session id.
      Dim request As New DownloadRequest() With {.Filename = fileUri}
      Dim response As DownloadStream = DownloadFile(request)
      If response IsNot Nothing Then WriteStream(response.DataStream, destinationPath, False)

    End Sub

    Private Sub WriteStream(str As System.IO.Stream, destinationPath As String, append As Boolean)

      ' The Using block disposes the source stream even on the early return for Nothing.
      Using source As System.IO.Stream = str
        If source Is Nothing Then Return
        ' The append flag picks FileMode.Append, which also creates a missing file, over
        ' FileMode.Create, which truncates an existing one.
        Using target As New System.IO.FileStream(destinationPath, CType(IIf(append, System.IO.FileMode.Append, System.IO.FileMode.Create), System.IO.FileMode))
          source.CopyTo(target)
          target.Close()
        End Using
        source.Close()
      End Using

    End Sub

#End Region

    'when method 'CloseConnection(session)' is called, that corresponds to the current connection, we close the internally open ClientServiceConnection as well.
    Protected Overrides Sub CloseConnection(session As SessionSetting)

      ' The client is captured only for the connection's own session, and before the base call,
      ' since the base close may change Session.
      Dim client As PatWinServiceWCFClientMT = If(session Is Me.Session, _service, Nothing)

      MyBase.CloseConnection(session)

      If client IsNot Nothing Then
        ' Disposed after the base close so the session can still be ended through it; clearing
        ' _service makes the next Service access build a new client.
        client.Dispose()
        _service = Nothing
      End If

      Return

    End Sub

    Public Overrides Sub CloseConnection(thread As System.Threading.Thread)


      ' Copies the attached threads under the lock so that OnThreadExit runs without holding
      ' _threadRelationships.
      If _service IsNot Nothing AndAlso thread IsNot Nothing Then
        Dim attachedThreads() As System.Threading.Thread
        SyncLock _threadRelationships
          If _threadRelationships.ContainsKey(thread) Then
            attachedThreads = _threadRelationships(thread).ToArray()
          Else
            attachedThreads = {}
          End If
        End SyncLock
        For i As Integer = 0 To attachedThreads.Length - 1
          ' Attached threads are released first, then the given thread itself.
          _service.OnThreadExit(attachedThreads(i))
        Next
        _service.OnThreadExit(thread)
      End If

    End Sub

    Protected ReadOnly Property Service() As PatWinServiceWCFClientMT
      Get
        Dim value As PatWinServiceWCFClientMT = _service
        ' A changed Url also forces a new client, so one connection object follows Url changes.
        If value Is Nothing OrElse _serviceUrl <> Url Then
          value = CreateService()
        End If
        Return value
      End Get
    End Property

    Private Function CreateService() As PatWinServiceWCFClientMT
      Dim currentUrl As String = Me.Url
      If _service IsNot Nothing Then
        ' The old client is disposed before the replacement is requested; _service and _serviceUrl
        ' are then updated together.
        _service.Dispose()
      End If
      _service = Connection.GetService(Me, currentUrl, _callback)
      _serviceUrl = currentUrl
      Return _service
    End Function

    Public Overrides Function InitService() As enumReturnCode

      ' An empty Url fails fast without creating a client.
      If Url = "" Then
        Return enumReturnCode.CURRENT_APPLICATIONSERVER_NOT_UP
      End If

      Dim result As enumReturnCode = MyBase.InitService()
      Dim client As PatWinServiceWCFClientMT = Service
      ' ClientInitializer is installed only after a successful base initialization and is removed
      ' otherwise.
      If result = enumReturnCode.OK AndAlso client IsNot Nothing Then
        client.CallbackClientInitializer = AddressOf ClientInitializer
      ElseIf client IsNot Nothing Then
        client.CallbackClientInitializer = Nothing
      End If

      Return result

    End Function


    Public Overrides ReadOnly Property MaxSimultaneousServerRequests() As Integer
      Get
        ' The shared constructor sets this to Integer.MaxValue.
        Return _maxSimultaneousServerRequests
      End Get
    End Property


    Public Overrides Function BeginGenQuery(
      request As Protocol,
      callback As AsyncCallback,
      asyncState As Object,
      syncControl As Control,
      allowSynchronous As Boolean) As IAsyncResult

      ' Runs inline only when allowed and the control is alive, has a handle and reports
      ' InvokeRequired, that is, when the caller is not on the control's thread; otherwise the
      ' query is queued.
      Dim r As New AsyncGenQueryResult(asyncState, allowSynchronous AndAlso syncControl IsNot Nothing AndAlso Not syncControl.IsDisposed AndAlso syncControl.IsHandleCreated AndAlso syncControl.InvokeRequired)
      Return InternalBeginGenQuery(request, callback, asyncState, r, allowSynchronous)

    End Function

    Public Overrides Function BeginGenQuery(
      request As Protocol,
      callback As AsyncCallback,
      asyncState As Object,
      syncDispatcher As System.Windows.Threading.Dispatcher,
      allowSynchronous As Boolean) As IAsyncResult

      ' Runs inline only when allowed and the calling thread differs from the dispatcher's thread.
      Dim r As New AsyncGenQueryResult(asyncState, allowSynchronous AndAlso syncDispatcher IsNot Nothing AndAlso syncDispatcher.Thread IsNot Thread.CurrentThread)

      Return InternalBeginGenQuery(request, callback, asyncState, r, allowSynchronous)

    End Function

    Private Function InternalBeginGenQuery(
      request As Protocol,
      completedCallback As AsyncCallback,
      asyncState As Object,
      queryResult As AsyncGenQueryResult,
      allowSynchronous As Boolean) As IAsyncResult

      Dim execQuery As Action =
        Sub()
          Try
            ' On success the callback receives the same object that BeginGenQuery returned.
            queryResult.Result = Me.GenQuery(request)
            If completedCallback IsNot Nothing Then completedCallback.Invoke(queryResult)
          Catch ex As System.Threading.ThreadAbortException ' this can happen
            Return
          Catch ex As Exception
            Try
              ' Any other error gets exactly one retry.
              queryResult.Result = Me.GenQuery(request)
              If completedCallback IsNot Nothing Then completedCallback.Invoke(queryResult)
            Catch innerEx As Exception
              Try
                ' After a second failure the callback still runs, so the caller can call
                ' EndGenQuery, which returns Nothing unless a result was stored; an error from the
                ' callback itself is dropped.
                If completedCallback IsNot Nothing Then completedCallback.Invoke(queryResult)
              Catch
              End Try
            End Try
          End Try
        End Sub

      If queryResult.CompletedSynchronously Then
        execQuery.Invoke()
      Else
        ' The caller's thread is captured before queuing so the worker can be connected to it.
        Dim c As Thread = Thread.CurrentThread
        ThreadPool.QueueUserWorkItem(
          Sub(state As Object)
            Dim t As Thread = Thread.CurrentThread
            Try
              ' Connect and Disconnect bracket the pooled work with the caller and worker threads;
              ' the Finally makes Disconnect run even when the query fails.
              Me.Connect(c, t)
              execQuery.Invoke()
            Finally
              Me.Disconnect(c, t)
            End Try
          End Sub)
      End If

      ' Returned at once; in the queued case its Result may not be set yet.
      Return queryResult

    End Function

    Public Overrides Function EndGenQuery(
      ar As System.IAsyncResult) As Protocol

      ' Any IAsyncResult not made by BeginGenQuery yields Nothing rather than a cast error.
      Dim r As AsyncGenQueryResult = DirectCast(If(TypeOf ar Is AsyncGenQueryResult, ar, Nothing), AsyncGenQueryResult)

      ' The stored result is a wrapper, and its Target is returned only when the wrapper exists
      ' and IsNull is False.
      If r IsNot Nothing AndAlso r.Result IsNot Nothing AndAlso Not r.Result.IsNull Then
        Return r.Result.Target
      Else
        Return Nothing
      End If

    End Function


    ''' <summary>
    ''' Checks if Configuration 'pat is up.
    ''' </summary>
    Protected Overrides Function CheckPatServerConfiguration() As Integer

      Dim client As PatWinServiceWCFClientMT = Me.Service
      If client Is Nothing Then
        Return 0
      End If

      Return client.CheckPatServerConfiguration()

    End Function

    ''' <summary>
    ''' Counts open service transactions on the server associated with this session.
    ''' </summary>
    ''' <returns>The number of open transactions on the server associted with this session.</returns>
    Protected Overrides Function CountOpenTransactions() As Integer

      Dim client As PatWinServiceWCFClientMT = Me.Service
      If client Is Nothing Then
        Return 0
      End If

      Return client.CountOpenTransactions()

    End Function

    ''' <summary>
    ''' Closes the the underlying session.
    ''' </summary>
    ''' <param name="request">Identifies the session by the session id in the header.</param>
    ''' <returns>The answer from server.</returns>
    Protected Overrides Function ExitService(request As Protocol) As Protocol

      Dim client As PatWinServiceWCFClientMT = Me.Service
      If client Is Nothing Then
        Return Nothing
      Else
        ' The exit call runs on the thread pool so that closing waits at most 2000 ms for the
        ' server.
        Dim done As New EventWaitHandle(False, EventResetMode.AutoReset)
        Dim results As New List(Of Protocol)
        Dim exitCall As WaitCallback =
          Sub(state As Object)
            Try
              ' An exception skips done.Set, so a failed exit also ends in the 2000 ms timeout and
              ' Nothing.
              results.Add(client.ExitService(request))
              done.Set()
            Catch ex As Exception
            End Try
          End Sub
        ThreadPool.QueueUserWorkItem(exitCall)
        If done.WaitOne(2000) Then
          ' The list is read only after the signal, so it holds at most the one protocol that was
          ' added.
          Return If(results.Count > 0, results(0), Nothing)
        Else
          Return Nothing
        End If
      End If

    End Function

    ''' <summary>
    ''' Creates a content stream request
    ''' </summary>
    Protected Overrides Function GenContentStreamRequest(
      action As enumContentStreamAction,
      request As ContentStream) As ContentStream

      Dim client As PatWinServiceWCFClientMT = Me.Service
      If client Is Nothing Then
        Return Nothing
      End If

      Return client.GenContentStreamRequest(action, request)

    End Function

    ''' <summary>
    ''' The general service database call.
    ''' </summary>
    Public Overrides Function GenQuery(request As Protocol) As Protocol

      Dim client As PatWinServiceWCFClientMT = Me.Service
      If client Is Nothing Then
        Return Nothing
      End If

      Return client.GenQuery(request)

    End Function

    ''' <summary>
    ''' Returns the maximum chunk length for streaming.
    ''' </summary>
    Public Overrides Function GetMaxChunkSize() As Long

      Dim client As PatWinServiceWCFClientMT = Me.Service
      If client Is Nothing Then
        Return 0
      End If

      Return client.GetMaxChunkSize()

    End Function

    Public Overrides Function GetRecordStructure(request As Protocol) As Protocol

      Dim client As PatWinServiceWCFClientMT = Me.Service
      If client Is Nothing Then
        Return Nothing
      End If

      Return client.GetRecordStructure(request)

    End Function

    ''' <summary>
    ''' Transports the certificate file to the server and imports this file.
    ''' </summary>
    Public Overrides Function ImportCertification(request As Protocol) As Protocol

      Dim client As PatWinServiceWCFClientMT = Me.Service
      If client Is Nothing Then
        Return Nothing
      End If

      Return client.ImportCertification(request)

    End Function

    ''' <summary>
    ''' Initializes the underlying service instance.
    ''' </summary>
    Public Overrides Function InitService(request As Protocol) As Protocol

      Dim client As PatWinServiceWCFClientMT = Me.Service
      If client Is Nothing Then
        Return Nothing
      End If

      Return client.InitService(request)

    End Function

    Protected Overrides Sub InternalMemoryUsage(id As String)

      Dim client As PatWinServiceWCFClientMT = Me.Service
      If client Is Nothing Then
        Return
      End If

      client.InternalMemoryUsage(id)

    End Sub

    Protected Overrides Function Ping(request As Protocol) As Boolean

      Dim client As PatWinServiceWCFClientMT = Me.Service
      If client Is Nothing Then
        Return False
      End If

      Return client.Ping(request)

    End Function


    ''' <summary>
    ''' Transports the client certificates to the server.
    ''' </summary>
    Public Overrides Function RegisterClientCertification(request As Protocol) As Protocol

      Dim client As PatWinServiceWCFClientMT = Me.Service
      If client Is Nothing Then
        Return Nothing
      End If

      Return client.RegisterClientCertification(request)

    End Function

    Protected Overrides Function TestService(version As String) As Integer

      Dim client As PatWinServiceWCFClientMT = Me.Service
      If client Is Nothing Then
        Return 0
      End If

      Return client.TestService(version)

    End Function

#Region "handle connection of service"

    Private Sub _service_ConnectionClosed(thread As System.Threading.Thread) Handles _service.ConnectionClosed
      RaiseEvent ConnectionClosed(thread)
    End Sub

    Private Sub _service_ConnectionClosing(thread As System.Threading.Thread) Handles _service.ConnectionClosing
      RaiseEvent ConnectionClosing(thread)
    End Sub

    Private Sub _service_ConnectionFaulted() Handles _service.ConnectionFaulted
      RaiseEvent ConnectionFaulted()
    End Sub

    Private Sub _service_ConnectionOpened(thread As System.Threading.Thread) Handles _service.ConnectionOpened
      RaiseEvent ConnectionOpened(thread)
    End Sub

    Private Sub _service_ConnectionOpening(thread As System.Threading.Thread) Handles _service.ConnectionOpening
      RaiseEvent ConnectionOpening(thread)
    End Sub

    Private Sub ClientInitializer(client As PatWinServiceWCFClient)

      ' Reads Session once so the check and the ping use the same session.
      Dim s As SessionSetting = Session
      If s Is Nothing OrElse client Is Nothing Then
        Return
      End If
      Try
        Using m As New Protocol(s.SessionId, CultureInfo)
          ' Pings with the current session id and culture; the answer is ignored and errors are
          ' swallowed, so client setup does not fail here.
          client.Ping(m)
        End Using 'm
      Catch ex As Exception
        Return
      End Try

    End Sub

    Public Overrides ReadOnly Property ConnectionPoolState() As ConnectionPoolState
      Get
        ' Goes through Service, so reading the state can create a client.
        Return Service.ConnectionPoolState
      End Get
    End Property

    Protected Overrides Sub SetSession(value As SessionSetting)

      ' Setting the same session again skips the initializer update.
      If value Is Session Then
        MyBase.SetSession(value)
        Return
      End If

      Dim client As PatWinServiceWCFClientMT = Service
      If client IsNot Nothing Then
        ' Clearing the session removes the initializer, and a new session installs it, before the
        ' base stores the value.
        If value Is Nothing Then
          client.CallbackClientInitializer = Nothing
        Else
          client.CallbackClientInitializer = AddressOf ClientInitializer
        End If
      End If

      MyBase.SetSession(value)

    End Sub

#End Region

  End Class 'ServerConnectionWCF

End Namespace 'Lib02.Communication
