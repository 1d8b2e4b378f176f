' Defines callback delegate types for this partial ResourceProvider, and three nested providers.
' The WordPress provider finds a private working copy post and caches its check-out state. The WPF
' provider pumps the current dispatcher. The abstract web provider reads content over HTTP and
' nothing more. That provider builds a URL from the storage item and resource detail and
' authenticates the request when credentials exist. It uses a HEAD request for the length and the
' subclass's method for the content, and its write operations return exception objects instead of
' streams.
Namespace Communication.IO
Partial Public Class ResourceProvider
  Implements IResourceProvider

  Public Delegate Function GetObjectCallback(firm As String, context As String, pKey As String) As DataSet

  Public Delegate Function GetResourceInfo(
                                                    firm As String,
                                                    objectTypeId As ObjectTypeId.Resource,
                                                    objectId As String
                                                  ) As ResourceInfo

  Public Delegate Function GetDefaultLANCallback(
                                                        firm As String
                                                      ) As String

#Region "Nested type: WordPressResourceProvider"

  Partial Private Class WordPressResourceProvider
    Inherits ResourceProviderImpl
    Implements IWordPressResourceProvider

    ''' <summary>
    ''' Loads the post under the private-working-copy id. If the post exists, its author must be the
    ''' current user, or a ContentStreamException is returned. When deletePWC is set, the post is
    ''' deleted and the state resets to notCheckedOut. A missing post yields a result whose success
    ''' value is Nothing.
    ''' </summary>
    Private Async Function GetPWCAsync(deletePWC As Boolean) As Task(Of Lib02.Common.Generic.Response(Of WordPressPCL.Models.Post))
      Dim pwcId = GetPrivateWorkingCopyId()
      Dim remotePWCItem = Await _wordPressClient.GetPostAsync(pwcId)
      Dim post = remotePWCItem.GetSuccess()
      If post IsNot Nothing Then
        Dim currentUser = Await _wordPressClient.GetCurrentUserAsync()
        Dim user As WordPressPCL.Models.User = currentUser
        If post.Author <> user.Id Then Return New ContentStream.ContentStreamException("Not checked out by you.")
        If deletePWC Then
          Dim deleteResult = Await _wordPressClient.DeletePostAsync(pwcId)
          If deleteResult.Failure IsNot Nothing Then
            ' A post that is already gone counts as deleted, so only other delete failures are
            ' passed back.
            Dim fnf = TypeOf deleteResult.Failure Is System.IO.FileNotFoundException
            If Not fnf Then Return deleteResult.Failure
          End If
        End If
      End If
      ' The reset also runs when no post was found, so asking for deletion always leaves the
      ' provider not checked out.
      If deletePWC Then
        Me.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
      End If
      Return post

    End Function

    Public Async Function IsCheckedOutAsync() As Task(Of Boolean) Implements IWordPressResourceProvider.IsCheckedOutAsync

      ' Every state other than notCheckedOut counts as checked out, whatever kind of copy it is.
      Return (Await Me.IsPrivateWorkingCopyAsync()) <> enumPrivateWorkingCopy.notCheckedOut
    End Function

    Public Async Function IsPrivateWorkingCopyAsync() As Task(Of enumPrivateWorkingCopy) Implements IWordPressResourceProvider.IsPrivateWorkingCopyAsync
      Dim currentState = Me.GetCheckOutState(Detail)
      ' A remote lookup happens only under three conditions: the stored state says notCheckedOut,
      ' no earlier result is cached in _isPrivateWorkingCopy, and _applicationType is itself a
      ' checked-out state. Later calls rely on the cache.
      Dim pwcExists = currentState = enumPrivateWorkingCopy.notCheckedOut AndAlso Not _isPrivateWorkingCopy.HasValue AndAlso _applicationType <> enumPrivateWorkingCopy.notCheckedOut
      If pwcExists Then
        Dim currentUser = Await GetPWCAsync(deletePWC:=False)
        Dim user = currentUser
        ' A failed lookup, such as a post checked out by another user, has no success value and so
        ' counts as no working copy.
        pwcExists = user.GetSuccess IsNot Nothing
      End If
      If pwcExists Then
        ' Persists _applicationType as the check-out state so the stored state matches the remote
        ' post.
        Me.SetCheckOutState(Detail, _applicationType)
        currentState = _applicationType
      End If
      ' Caching the result here blocks the remote lookup on every later call.
      _isPrivateWorkingCopy = currentState
      Return currentState
    End Function

  End Class

#End Region

#Region "Nested type: WpfResourceProvider"

  Private Class WpfResourceProvider
    Inherits UIResourceProvider

    ''' <summary>
    ''' One shared no-op delegate serves every DoEvents call, so no new delegate is created each
    ''' time.
    ''' </summary>
    Private Shared ReadOnly _emptyAction As New Action(Sub()
                                                       End Sub)

    Public Sub New(detail As ResourceInfo, storageItem As StorageInfo.StorageItem, userId As String, innerResourceProvider As ResourceProviderImpl)
      MyBase.New(detail, storageItem, userId, innerResourceProvider)
    End Sub

    Protected Overrides Sub DoEvents()
      Try
        ' Invoke blocks until the empty action runs at Background priority, so queued work of
        ' higher priority runs first. Any exception from the dispatcher is swallowed.
        System.Windows.Threading.Dispatcher.CurrentDispatcher?.Invoke(_emptyAction, System.Windows.Threading.DispatcherPriority.Background)
      Catch
      End Try
    End Sub

  End Class

#End Region

#Region "Nested type: WebReqourceProvider"

  ''' <summary>
  ''' A read-only HTTP provider. Subclasses supply the URL prefix and the request method, and
  ''' check-in, write and delete all refuse.
  ''' </summary>
  Private MustInherit Class WebResourceProvider
    Inherits ResourceProviderImpl

    Protected Sub New(detail As ResourceInfo, storageItem As StorageInfo.StorageItem, userId As String)
      MyBase.New(detail, storageItem, userId)
    End Sub


    Public Overrides Function CancelCheckOut() As ContentStream
      Return New NotSupportedException("CancelCheckOut requires a successful CheckOut()-call.")
    End Function

    Public Overrides Function CheckIn(major As Boolean, Optional checkinComment As String = Nothing) As ContentStream
      Return New NotSupportedException("CheckIn requires a successful CheckOut()-call.")
    End Function

    Protected MustOverride Function GetWebMethod() As String

    Public Overrides Function QualifiedCheckOut() As Lib02.Common.Generic.Response(Of Boolean)
      Return False
    End Function

    Public Overrides Function CanWrite() As Boolean
      Return False
    End Function

    Protected Friend Overrides Function CreateDocumentCore(Optional content As System.IO.Stream = Nothing) As ContentStream
      Return New NotImplementedException
    End Function

    Public Overrides Function DeleteDocument(Optional allVersions As Boolean = True) As Exception
      Return New NotImplementedException()
    End Function
    Public Overrides Function DeleteDocument(ByRef detail As ResourceInfo) As Exception
      Return New NotImplementedException()
    End Function

    ''' <summary>
    ''' Always returns a single Complete chunk. Content and StreamLength are set only when the
    ''' response reports a length above zero. With a zero or unknown length (-1), StreamLength stays
    ''' 0 and Content is left unset.
    ''' </summary>
    Public Overrides Function GetContentStream(Of TStream As System.IO.Stream)(streamFactory As Func(Of TStream)) As ContentStream
      Dim result As New ContentStream() With {
  .ChunkOffset = 0,
  .ChunkPosition = PatConstants.enumChunkPosition.Complete,
  .Detail = _detail,
  .StreamLength = 0
  }
      Dim request = CreateHttpWebRequest()
      ' The timeout is in milliseconds, so 150000 means 150 seconds.
      request.Timeout = 150000
      request.Method = GetWebMethod()
      Using response = request.GetResponse

        Dim contentLength = GetContentLength(response)
        Dim mimeType = response.ContentType

        ' An empty Content-Type keeps the known MIME type. Either way the value is written back to
        ' _detail.
        If String.IsNullOrEmpty(mimeType) Then
          mimeType = _detail.MimeType
        End If
        result.MimeType = mimeType
        _detail.MimeType = mimeType
        If contentLength > 0 Then
          result.Content = GetResponseStream(Of TStream)(response, streamFactory)
          result.StreamLength = contentLength
        End If
      End Using
      Return result
    End Function

    ''' <summary>
    ''' Returns metadata only. The length costs a separate HEAD request and is -1 if that request
    ''' fails, and each call issues a new transfer ticket in 32-hex-digit "N" form.
    ''' </summary>
    Public Overrides Function GetObject() As ContentStream
      Return New ContentStream() With {
  .ChunkOffset = 0,
  .ChunkPosition = PatConstants.enumChunkPosition.None,
  .Detail = _detail,
  .StreamLength = GetContentStreamLength(),
  .TransferTicket = Guid.NewGuid.ToString("N")
  }

    End Function

    Protected MustOverride ReadOnly Property UrlPrefix As String

    Public Overrides Function SetContentStream(content As System.IO.Stream) As ContentStream
      Return New NotImplementedException
    End Function

    Private Function CreateHttpWebRequest() As Net.WebRequest
      Dim url = GetUrl(True)
      Dim webRequest = Net.WebRequest.Create(url)

      Dim creds = Me.GetCredentials
      ' Without credentials the request goes out unauthenticated.
      Dim auth = If(creds Is Nothing, Nothing, CmisRepository.CreateAuthentication(creds))
      If auth IsNot Nothing Then auth.Authenticate(webRequest)
      Return webRequest
    End Function

    ''' <summary>
    ''' A null response gives 0. Otherwise the ContentLength property is used, which can itself be
    ''' -1. If reading it throws, the Content-Length header is parsed, and an unparsable or
    ''' unreadable header gives -1.
    ''' </summary>
    Private Function GetContentLength(webResponse As Net.WebResponse) As Long
      Dim result As Long
      Try
        result = If(webResponse Is Nothing, 0, webResponse.ContentLength)
      Catch
        Try
          Dim x As Long
          Dim r = webResponse.Headers.Get("Content-Length")
          result = If(Long.TryParse(r, x), x, -1)
        Catch

          result = -1
        End Try

      End Try
      Return result
    End Function

    ''' <summary>
    ''' Any failure, network errors included, is reported as -1 and not thrown.
    ''' </summary>
    Protected Friend Overrides Function GetContentStreamLength() As Long
      Try
        Dim request = CreateHttpWebRequest()
        request.Method = "HEAD"
        Using response = request.GetResponse
          Return GetContentLength(response)
        End Using
      Catch
        Return -1
      End Try
    End Function

    ''' <summary>
    ''' Credentials are looked up by the URL without the protocol prefix.
    ''' </summary>
    Protected Overrides Function GetCredentialsPath() As String
      Return GetUrl(includeProtocol:=False)
    End Function

    Private Function GetResponseStream(Of TStream As System.IO.Stream)(webResponse As Net.WebResponse, streamFactory As Func(Of TStream)) As System.IO.Stream
      ' The bounds 0 To 1024 make a 1025-byte buffer.
      Dim buffer(0 To 1024) As Byte
      Dim read As Integer
      Dim totalRead As Long = 0
      Dim responseStream = webResponse.GetResponseStream
      Dim streamLength = webResponse.ContentLength
      Dim result As System.IO.Stream
      If streamFactory Is Nothing Then
        result = New System.IO.MemoryStream()
      Else
        result = streamFactory.Invoke()
      End If
      ' Copying stops at the first zero-byte read or once totalRead reaches the response's
      ' ContentLength.
      Do
        read = responseStream.Read(buffer, 0, buffer.Length)
        If read > 0 Then
          result.Write(buffer, 0, read)
          totalRead += read
        Else
          Exit Do
        End If

      Loop While totalRead < streamLength

      responseStream.Close()
      responseStream.Dispose()

      ' The stream is returned without rewinding, so its position is just after the last byte
      ' written.
      Return result
    End Function

    ''' <summary>
    ''' Joins the non-empty segments with "/" after cutting one trailing slash from each. For
    ''' example, without the protocol, server "srv/", path "files/", an empty container and id
    ''' "a.txt" give "srv/files/a.txt".
    ''' </summary>
    Private Function GetUrl(includeProtocol As Boolean) As String
      Dim segments = {If(includeProtocol, UrlPrefix, Nothing), _storageItem.ServerName, _storageItem.Path, _detail.Container, _detail.ObjectId}
      Dim parts = segments.Where(Function(ByVal segment As String) Not String.IsNullOrEmpty(segment)).Select(Function(ByVal segment As String) If(segment.EndsWith("/"), segment.Substring(0, segment.Length - 1), segment))
      Return String.Join("/", parts)
    End Function

  End Class


#End Region

End Class

End Namespace
