' Extends ResourceProvider with nested providers for several storage back ends. The file-system
' provider builds paths and renames files; it places a private working copy next to the document
' under a hashed name. The FTP, HTTP and HTTPS providers only supply a URL prefix and request
' method to WebResourceProvider. The joined CMIS provider keeps the server check-out open until
' CommitMovement or RollbackMovement. The S3-style provider uses a MinioClient and two buckets:
' documents and their versions live in _bucketId, and a check-out is a copy in _pwcBucketId tagged
' with the user who holds it. Check-in copies that object back and deletes its versions, and every
' asynchronous client call is made blocking through Wait with a fresh cancellation token source.
Imports System.IO
Imports System.Threading
Imports Lib02.Common
Imports Lib02.Common.AmazonS3
Imports Lib02.Common.Generic
Imports Lib02.Common.Generic.Extensions
Imports Lib02.Common.Monads
Imports Lib02.Communication.IO.AWS
Imports Lib02.Communication.Net
Imports Lib02.Communication.Net.Ftp
Imports Lib02.Communication.Net.Http
Imports Lib02.Configuration.Settings
Imports Lib02.DocumentStorage.StorageInfo
Imports Lib02.Encoding.Extensions
Imports Lib02.Encoding.PlainText
Imports Lib02.Security
Imports Minio
Imports Minio.DataModel
Imports Minio.DataModel.ILM
Imports Minio.DataModel.Tags
Imports PatConstants
Imports StringHlp.HtmlHlp

Namespace Communication.IO

  Partial Public Class ResourceProvider

#Region "Nested classes"
#Region "FileResourceProvider"
    Partial Private Class FileResourceProvider
      Inherits ResourceProviderImpl

      ''' <summary>
      ''' Joins the server name (or the drive/repository id when the server name is empty), the
      ''' storage path, the container and the file name, skipping empty segments. For example {".",
      ''' "docs", "", "x.txt"} becomes {".", "docs", "x.txt"}, and the leading "." is then replaced
      ''' so the result is rooted at the application base directory.
      ''' </summary>
      Private Overloads Function GetPath(ByVal fileName As String) As String
        Dim segments = {If(String.IsNullOrEmpty(_storageItem.ServerName), _storageItem.DriveOrRepositoryId, _storageItem.ServerName),
                        _storageItem.Path,
                        _detail.Container,
                        fileName
                       }.Where(Function(segment) Not String.IsNullOrEmpty(segment)).Select(Function(segment) segment).ToArray
        ' Only the first segment is checked, so a relative storage location resolves against the
        ' application folder rather than the process working directory.
        If ".".Equals(segments(0)) Then
          segments(0) = AppDomain.CurrentDomain.BaseDirectory
        End If
        Return Path.Combine(segments)
      End Function

      Private Function GetPrivateWorkingCopyPath() As String
        Return GetPrivateWorkingCopyPath(_detail)
      End Function

      ''' <summary>
      ''' The working-copy file sits in the same folder as the document and is named from a 32-bit
      ''' hash of OriginalObjectId plus ".PWC". Because OriginalObjectId is used, a rename made
      ''' while checked out does not change where the working copy is found.
      ''' </summary>
      Private Function GetPrivateWorkingCopyPath(ByVal detail As ResourceInfo) As String
        Return GetPath(Lib04.Common.CommonFunctions.CommonFunctions.GenerateHash32Id(detail.OriginalObjectId) & ".PWC")
      End Function

      ''' <summary>
      ''' For files the version series id is simply the document's full path from the parameterless
      ''' GetPath overload.
      ''' </summary>
      Protected Overrides Function GetVersionSeriesId() As String
        Return GetPath()
      End Function

      ''' <summary>
      ''' Renaming to the current ObjectId succeeds at once, and an existing target file makes it
      ''' fail. When the document is not checked out, the file is moved and ObjectId,
      ''' OriginalObjectId and Name all change. When it is checked out, only ObjectId and Name
      ''' change, so the working-copy path derived from OriginalObjectId stays valid.
      ''' </summary>
      Public Overrides Function RenameResource(ByVal name As String) As Boolean
        If String.Equals(_detail.ObjectId, name) Then Return True
        Dim path = GetPath(name)
        If FileExists(path) Then Return False
        If MyBase.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut Then
          Dim path1 = GetPath()
          If Not FileExists(path1) Then Return False
          ' Exceptions from File.Move are swallowed; success is decided afterwards by checking
          ' whether the target file exists.
          Try
            File.Move(path1, path)
          Catch
          End Try
          If Not FileExists(path) Then Return False
          _detail = _detail.Copy(New Dictionary(Of String, Object) From {{"ObjectId", name}, {"OriginalObjectId", name}, {"Name", name}})
        Else
          _detail = _detail.Copy(New Dictionary(Of String, Object) From {{"ObjectId", name}, {"Name", name}})
        End If
        Return True
      End Function

    End Class

    Private Class FtpResourceProvider
      Inherits WebResourceProvider

      Public Sub New(ByVal detail As ResourceInfo, ByVal storageItem As StorageItem, userId As String)
        MyBase.New(detail, storageItem, userId)
      End Sub

      Protected Overrides Function GetWebMethod() As String
        Return "RETR"
      End Function

      Protected Overrides ReadOnly Property UrlPrefix As String
        Get
          Return "ftp://"
        End Get
      End Property

    End Class

    Private Class HttpResourceProvider
      Inherits WebResourceProvider

      Public Sub New(ByVal detail As ResourceInfo, ByVal storageItem As StorageItem, userId As String)
        MyBase.New(detail, storageItem, userId)
      End Sub

      Protected Overrides Function GetWebMethod() As String
        Return "GET"
      End Function

      Protected Overrides ReadOnly Property UrlPrefix As String
        Get
          Return "http://"
        End Get
      End Property

    End Class

    Private Class HttpsResourceProvider
      Inherits HttpResourceProvider

      Public Sub New(ByVal detail As ResourceInfo, ByVal storageItem As StorageItem, userId As String)
        MyBase.New(detail, storageItem, userId)
      End Sub

      Protected Overrides ReadOnly Property UrlPrefix As String
        Get
          Return "https://"
        End Get
      End Property

    End Class

    ''' <summary>
    ''' Splits check-in from the server commit: CheckIn only changes local state, and the real
    ''' server check-in or cancel happens in CommitMovement or RollbackMovement.
    ''' </summary>
    Private Class JoinedCmisResourceProvider
      Inherits CmisResourceProvider

      Public Sub New(ByVal info As ResourceInfo, ByVal storageItem As StorageItem, ByVal userId As String, ByVal cmisRepository As CmisRepository)
        MyBase.New(info, storageItem, userId, cmisRepository)
      End Sub

      Public Overrides Function CancelCheckOut() As ContentStream
        Dim result = MyBase.CancelCheckOut()
        ' A Nothing result, or one carrying a Failure, is returned unchanged without checking out
        ' again.
        If result IsNot Nothing AndAlso result.Failure Is Nothing Then
          'good to check it out again because the document note is lost via CancelCheckOut()
          CheckOut()
        End If
        Return result
      End Function

      ''' <summary>
      ''' No server call is made; only the local state is reset and the current object is returned,
      ''' so the server-side check-out stays open until CommitMovement.
      ''' </summary>
      Public Overrides Function CheckIn(ByVal major As Boolean, Optional ByVal checkinComment As String = Nothing) As ContentStream
        MyBase.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
        Return GetObject()
      End Function

      Protected Friend Overrides Function CommitMovement(Optional ByVal checkinComment As String = Nothing) As ContentStream
        Return MyBase.CheckIn(True, checkinComment)
      End Function

      Public Overrides Function QualifiedCheckOut() As Response(Of Boolean)
        Dim result = MyBase.QualifiedCheckOut()
        ' After a successful server check-out the state is always recorded as checkedOutByServer,
        ' whatever the base implementation set.
        If result IsNot Nothing AndAlso result.Failure Is Nothing AndAlso result.Success Then
          MyBase.IsPrivateWorkingCopy = enumPrivateWorkingCopy.checkedOutByServer
        End If
        Return result
      End Function

      Protected Friend Overrides Function RollbackMovement() As ContentStream
        Return MyBase.CancelCheckOut()
      End Function

    End Class
#End Region
#Region "AWSResourceProvider"
    Private Partial Class AWSResourceProvider
      Inherits ResourceProviderImpl

#Region "Fields"
      Private Shared ReadOnly _emptyObjectId As Char() = {}
      ''' <summary>
      ''' Bucket holding the published document and its versions; the private working copies live
      ''' separately in _pwcBucketId.
      ''' </summary>
      Private ReadOnly _bucketId As String
      Private ReadOnly _client As MinioClient
      Private ReadOnly _pwcBucketId As String
      Private ReadOnly _readWriteTimeout As Integer
      Private ReadOnly _repository As AWSRepository
      Private ReadOnly _timeZoneInfo As TimeZoneInfo
#End Region

      Public Sub New(ByVal info As ResourceInfo, ByVal storageItem As StorageItem, ByVal userId As String, ByVal bucketId As String, ByVal credentials As UserPasswordInfo.LoginCredentials, ByVal sessionId As String)
        MyBase.New(info, storageItem, userId)
        ' storageItem.ServerName must be an absolute URI, or the Uri constructor throws before any
        ' repository is obtained.
        _repository = AWSRepository.GetInstance(New Uri(storageItem.ServerName), bucketId, credentials, sessionId, Nothing, Nothing, False)
        _bucketId = bucketId
        _client = _repository?.Client
        _pwcBucketId = _repository?.PWCBucketId
        _readWriteTimeout = If(_repository.ReadWriteTimeout, 0)
        ' The session's time zone is used for converting object timestamps, falling back to the
        ' machine's local zone when the session has none.
        _timeZoneInfo = SessionManager.SessionSetting(sessionId)?.TimeZoneInfo
        If _timeZoneInfo Is Nothing Then _timeZoneInfo = TimeZoneInfo.Local
      End Sub

      ''' <summary>
      ''' Works only while checked out: it works out the dates and size of the published document,
      ''' deletes every version in the working-copy bucket and returns a metadata-only result. Any
      ''' other state returns an IOException.
      ''' </summary>
      Public Overrides Function CancelCheckOut() As ContentStream
        Select Case IsPrivateWorkingCopy
          Case enumPrivateWorkingCopy.checkedOutByClient, enumPrivateWorkingCopy.checkedOutByServer

            ' Despite its name, this variable is read from the main bucket; its size becomes the
            ' returned StreamLength, and when it is Nothing the length is 0 and the creation date
            ' is Date.MinValue.
            Dim pwcDocument = GetDocument(_bucketId)

            ' Set creationDate and modificationDate from the versions found.
            ' Set length to 0 when pwcDocument is Nothing.

            Dim creationDate As Date = Date.MaxValue
            Dim modificationDate As Date = Date.MinValue
            Dim length As Long
            If pwcDocument Is Nothing Then
              creationDate = Date.MinValue
              length = 0
            Else
              Dim versions = GetAllVersionsCore(_bucketId, _detail)
              length = pwcDocument.Size
              ' Takes the earliest version time as the creation date and the latest as the
              ' modification date. With versions at 10:00, 9:00 and 11:00: 10:00 sets both dates,
              ' 9:00 lowers the creation date only, and 11:00 raises the modification date, giving
              ' 9:00 and 11:00. A version with no timestamp counts as Date.MinValue.
              For i = 0 To versions.Count - 1
                Dim lastModified As Date = versions(i).LastModifiedDateTime.GetValueOrDefault()
                If lastModified < creationDate Then
                  creationDate = lastModified
                  If modificationDate = Date.MinValue Then modificationDate = creationDate
                ElseIf lastModified > modificationDate Then
                  modificationDate = lastModified
                End If
              Next
            End If

            ' The state is reset through MyBase, bypassing this class's setter and its tag check.
            ' The working-copy versions are then deleted.
            MyBase.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
            RemoveVersionSeries(_pwcBucketId, GetAllVersionsCore(_pwcBucketId, _detail))

            If Not _detail Is Nothing Then
              _detail.IsNewDocument = False
            End If
            Return New ContentStream With {
                   .ChunkOffset = 0,
                   .ChunkPosition = enumChunkPosition.chunksExhausted,
                   .CreationDate = ToLocalTime(creationDate),
                   .Detail = _detail,
                   .LastModificationDate = ToLocalTime(modificationDate),
                   .StreamLength = length,
                   .TransferTicket = Guid.NewGuid().ToString("N")
               }
          Case Else
            Return New IOException("Not checked out.")
        End Select
      End Function

      ''' <summary>
      ''' Copies the working copy back over the published object under the same object id, replacing
      ''' its metadata and tags with check-in tagging built from the comment and the major flag. It
      ''' then deletes all working-copy versions and returns GetObject, which now reads the main
      ''' bucket.
      ''' </summary>
      Public Overrides Function CheckIn(ByVal major As Boolean, Optional ByVal checkinComment As String = Nothing) As ContentStream
        Select Case IsPrivateWorkingCopy
          Case enumPrivateWorkingCopy.checkedOutByClient, enumPrivateWorkingCopy.checkedOutByServer
            Dim objectId As String = GetObjectId(_detail)
            ' Get the private working copy document.
            Dim pwcDocument = GetDocument(_pwcBucketId)

            ' NOTE: It is possible, that the document was not checked out on server but implicitly by the client.
            ' At this time we know, that a private working copy exists and has been updated. When it was not 
            ' checked out and not been locked, then we can not revert and must continue to persist the copy.

            If pwcDocument Is Nothing Then
              MyBase.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
            Else
              Dim CtSrc As CancellationTokenSource = CreateCancellationTokenSource()
              Dim Tsk As Task = _client.CopyObjectAsync(New CopyObjectArgs().
                WithBucket(_bucketId).
                WithObject(objectId).
                WithReplaceMetadataDirective(True).
                WithReplaceTagsDirective(True).
                WithTagging(CreatePWCTagging(_pwcBucketId, pwcDocument, False, checkinComment, major)).
                WithCopyObjectSource(New CopySourceObjectArgs().
                  WithBucket(_pwcBucketId).
                  WithObject(objectId)), GetCancellationToken(CtSrc))
              ' On a copy failure the exception is returned before the state is reset, so the
              ' working copy and the checked-out state remain and check-in can be tried again.
              Dim ex = Wait(Tsk, CtSrc)
              If ex IsNot Nothing Then Return ex
              MyBase.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
              RemoveVersionSeries(_pwcBucketId, GetAllVersionsCore(_pwcBucketId, _detail))
            End If
            If Not _detail Is Nothing Then
              _detail.IsNewDocument = False
            End If
            Return GetObject()
          Case Else
            Return New ContentStream.ContentStreamException("Not checked out.")
        End Select
      End Function

      ''' <summary>
      ''' A stored checked-out state counts only if the working copy's "x-amz-meta-lastmodified-by"
      ''' tag equals this user. When another user holds it, or no working copy exists (GetTags then
      ''' returns Nothing), the getter reports notCheckedOut. Each read of this property queries the
      ''' bucket.
      ''' </summary>
      Public Overrides Property IsPrivateWorkingCopy As enumPrivateWorkingCopy
        Get
          Dim value As enumPrivateWorkingCopy = MyBase.IsPrivateWorkingCopy
          If value <> enumPrivateWorkingCopy.notCheckedOut Then
            ' Checked out means checked out by the user, if that is not this user, then check-out state is None.
            Dim pwcDocument As ObjectStat = GetDocument(_pwcBucketId)
            Dim tags = GetTags(_pwcBucketId, pwcDocument)
            Dim modifiedBy As String = Nothing
            If tags IsNot Nothing AndAlso tags.TryGetValue("x-amz-meta-lastmodified-by", modifiedBy) AndAlso _userId = modifiedBy Then Return value
          End If
          Return enumPrivateWorkingCopy.notCheckedOut
        End Get
        Set(ByVal value As enumPrivateWorkingCopy)
          Select Case value
            Case enumPrivateWorkingCopy.notCheckedOut
              Dim pwcDocument As ObjectStat = GetDocument(_pwcBucketId)
              Dim tags = GetTags(_pwcBucketId, pwcDocument)
              Dim modifiedBy As String = Nothing
              ' Because AndAlso binds tighter than OrElse, this reads as "no tags, or the tag
              ' names this user". Clearing the state while another user's working copy exists
              ' leaves the base state unchanged; all other values are stored without checks.
              If tags Is Nothing OrElse tags.TryGetValue("x-amz-meta-lastmodified-by", modifiedBy) AndAlso _userId = modifiedBy Then
                MyBase.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
              End If
            Case Else
              MyBase.IsPrivateWorkingCopy = value
          End Select
        End Set
      End Property

      ''' <summary>
      ''' Handles three cases. With no working copy, an Admin application gets False. Otherwise the
      ''' provider creates an empty working copy if the document is missing or deleted, or copies
      ''' the published object into the working-copy bucket with check-out tags. If a working copy
      ''' already exists, it is re-tagged and taken over only under the rule below; otherwise an
      ''' IOException naming the holder is returned.
      ''' </summary>
      Public Overrides Function QualifiedCheckOut() As Response(Of Boolean)
        Dim pwcDocument As ObjectStat = GetDocument(_pwcBucketId)
        Dim workingCopy As ObjectStat = GetDocument(_bucketId)
        Dim tagging As Tagging = CreatePWCTagging(_bucketId, workingCopy, True, Nothing, Nothing)
        If pwcDocument Is Nothing Then
          If _applicationType = enumApplicationType.Admin Then Return False
          If workingCopy Is Nothing OrElse workingCopy.DeleteMarker Then
            ' The working copy gets a three-byte body rather than a zero-length one, as the inline
            ' note requires.
            Using content As New MemoryStream({239, 187, 191}) ' create file with empty body != byte array with length=0
              Dim ex As Exception = CreateDocumentCorePWC(tagging, content)
              If ex Is Nothing Then
                MyBase.IsPrivateWorkingCopy = _applicationType
                Return True
              Else
                Return ex
              End If
            End Using
          Else

            ' File already exists, then check-out working copy.
            Dim objectId = workingCopy.ObjectName
            Dim CtSrc = CreateCancellationTokenSource()
            Dim Tsk = _client.CopyObjectAsync(New CopyObjectArgs().
            WithBucket(_pwcBucketId).
            WithObject(objectId).
            WithReplaceMetadataDirective(True).
            WithReplaceTagsDirective(True).
            WithTagging(tagging).
            WithCopyObjectSource(New CopySourceObjectArgs().
              WithBucket(_bucketId).
              WithObject(objectId)), GetCancellationToken(CtSrc))
            Dim ex = Wait(Tsk, CtSrc)
            If ex Is Nothing Then
              MyBase.IsPrivateWorkingCopy = _applicationType
              Return True
            Else
              Return ex
            End If
          End If
        Else
          Dim tags = GetTags(_pwcBucketId, pwcDocument)
          Dim modifiedBy = GetModifiedBy(tags)
          ' Simplified, this is "(not Admin and the holder is this user) or the tags show the
          ' working copy has expired". For example, a non-Admin user re-checking out their own
          ' copy is re-tagged, while another user's copy that has not expired is refused.
          If Not (_applicationType = enumApplicationType.Admin OrElse Not String.Equals(modifiedBy, _userId)) OrElse IsPWCExpired(tags) Then
            Dim CtSrc As CancellationTokenSource = CreateCancellationTokenSource()
            Wait(_client.SetObjectTagsAsync(New SetObjectTagsArgs().WithBucket(_pwcBucketId).WithObject(pwcDocument.ObjectName).WithTagging(tagging), GetCancellationToken(CtSrc)), CtSrc)
            MyBase.IsPrivateWorkingCopy = _applicationType
            Return True
          Else
            Return New IOException($"Document is already checked out by user '{modifiedBy}'")
          End If
        End If
      End Function

      ''' <summary>
      ''' A missing document gives an exception result. The creator and creation date first default
      ''' to the last modifier and the last-modified time. They are replaced when
      ''' TryGetCreatedValues finds creation values in the tags, so a single untagged version
      ''' reports equal creation and modification dates.
      ''' </summary>
      Private Function CreateContentStreamResult(ByVal bucketId As String, ByVal document As ObjectStat, ByVal content As Stream) As ContentStream
        If document Is Nothing Then
          Return New ContentStream.ContentStreamException("Object not found.")
        End If
        Dim tags = GetTags(bucketId, document)
        Dim userId = GetModifiedBy(tags)
        Dim modificationDate = ToLocalTime(document.LastModified)
        Dim result As New ContentStream With {
         .ChunkOffset = 0,
         .ChunkPosition = enumChunkPosition.chunksExhausted,
         .Content = content,
         .CreatedBy = userId,
         .CreationDate = modificationDate,
         .Detail = _detail.Copy(),
         .LastModificationDate = modificationDate,
         .LastModifiedBy = userId,
         .StreamLength = document.Size,
         .TransferTicket = Guid.NewGuid().ToString("N")
        }
        FillExtendedProperties(bucketId, result, tags)
        If TryGetCreatedValues(tags, userId, modificationDate) Then
          result.CreatedBy = userId
          result.CreationDate = ToLocalTime(modificationDate)
        End If
        Return result
      End Function

      ''' <summary>
      ''' Refuses when the main bucket already holds a live object; an object whose latest entry is
      ''' a delete marker may be recreated. After a successful CheckOut, the content is written
      ''' through SetContentStream, or, without content, the working copy's metadata is returned. A
      ''' failed check-out returns Nothing.
      ''' </summary>
      Protected Friend Overrides Function CreateDocumentCore(Optional ByVal content As Stream = Nothing) As ContentStream
        Dim pwcDocument As ObjectStat = GetDocument(_bucketId)
        If pwcDocument IsNot Nothing AndAlso Not pwcDocument.DeleteMarker Then Return New ContentStream.ContentStreamException($"File already exists: {GetObjectId(_detail)}")
        If CheckOut() Then
          If content Is Nothing Then
            Return CreateContentStreamResult(_pwcBucketId, GetDocument(_pwcBucketId), Nothing)
          Else
            Return SetContentStream(content)
          End If
        End If
        Return Nothing
      End Function

      ''' <summary>
      ''' Argument problems are returned as exceptions, not thrown. The upload size comes from
      ''' content.Length, so the stream must report its length. A content type is sent only when the
      ''' resource has a MIME type.
      ''' </summary>
      Private Function CreateDocumentCorePWC(ByVal tagging As Tagging, ByVal content As Stream) As Exception
        If tagging Is Nothing Then Return New ArgumentNullException(NameOf(tagging))
        If content Is Nothing Then Return New ArgumentNullException(NameOf(content))
        Dim mimeType As String = _detail.MimeType

        ' prepare request
        Dim CtSrc = CreateCancellationTokenSource()
        Dim rq = New PutObjectArgs().
          WithBucket(_pwcBucketId).
          WithObject(GetObjectId(_detail)).
          WithObjectSize(content.Length).
          WithTagging(tagging).
          WithStreamData(content)
        If Not String.IsNullOrEmpty(mimeType) Then
          rq = rq.WithContentType(mimeType)
        End If
        Dim Tsk As Task = _client.PutObjectAsync(rq, GetCancellationToken(CtSrc))
        Return Wait(Tsk, CtSrc)
      End Function

      Public Overrides Function DeleteDocument(Optional ByVal allVersions As Boolean = True) As Exception
        Dim pwcDocument As ObjectStat = GetDocument(_pwcBucketId)
        If pwcDocument IsNot Nothing Then
          ' The getter reports notCheckedOut both when another user holds the working copy and
          ' when this provider is not in a checked-out state, so in either case deletion is
          ' refused while a working copy exists.
          If Me.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut Then
            Return New IOException($"Unable to delete document. The document is checked out by user '{GetModifiedBy(GetTags(_pwcBucketId, pwcDocument))}'.")
          Else
            Dim ex As Exception = RemoveVersionSeries(_pwcBucketId, GetAllVersionsCore(_pwcBucketId, _detail))
            MyBase.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
            If ex IsNot Nothing Then Return ex
            ' With allVersions False, removing this user's working copy is the whole deletion, and
            ' the published object is left alone.
            If Not allVersions Then Return Nothing
          End If
        End If
        ' Deleting all versions removes the object by id without a version id. Otherwise only the
        ' specific version returned by GetDocument for the main bucket is removed, and a missing
        ' document counts as success.
        If allVersions Then
          Dim CtSrc As CancellationTokenSource = CreateCancellationTokenSource()
          Return Wait(_client.RemoveObjectAsync(New RemoveObjectArgs().WithBucket(_bucketId).WithObject(GetObjectId(_detail)), GetCancellationToken(CtSrc)), CtSrc)
        Else

          ' Delete last non-deleted version of file only.
          ' NOTE: This may cause illegal states, when last deleted marker is deleted or "overwritten" by a former one.
          ' An optimistic assumption would be, to find the last Time Stamp and its version in parallel and delete only the last version.

          pwcDocument = GetDocument(_bucketId, Nothing)
          If pwcDocument Is Nothing Then Return Nothing
          Dim CtSrc As CancellationTokenSource = CreateCancellationTokenSource()
          Dim r = _client.RemoveObjectAsync(New RemoveObjectArgs().WithBucket(_bucketId).WithObject(pwcDocument.ObjectName).WithVersionId(pwcDocument.VersionId), GetCancellationToken(CtSrc))
          Return Wait(r, CtSrc)
        End If
      End Function

      ''' <summary>
      ''' Builds a metadata result whose AllVersions lists every main-bucket version, plus the
      ''' working copy when this user holds it. Entry ids take the form "base;versionId", with "@"
      ''' and the working-copy bucket appended for the working copy. Another user's working copy is
      ''' ignored, as if absent.
      ''' </summary>
      Public Overrides Function GetAllVersions() As ContentStream
        Dim document = GetDocument(_bucketId)
        Dim pwcDocument = GetDocument(_pwcBucketId)
        Dim detail As New Dictionary(Of String, Object)
        Dim objectId = _detail.ObjectId
        ' Strips a version suffix from the current id: "doc.txt;v3" has ';' at index 7 and becomes
        ' "doc.txt". A ';' at index 0 is not treated as a suffix.
        Dim index = If(String.IsNullOrEmpty(objectId), -1, objectId.LastIndexOf(";"C))
        If index > 0 Then objectId = objectId.Substring(0, index)
        If pwcDocument IsNot Nothing AndAlso Not String.Equals(_userId, GetModifiedBy(GetTags(_pwcBucketId, pwcDocument))) Then
          pwcDocument = Nothing
        End If
        ' If only this user's working copy exists, the result describes just that copy, with this
        ' user as creator and modifier.
        If document Is Nothing Then
          If pwcDocument Is Nothing Then
            Return New ContentStream.ContentStreamException("Object not found.")
          Else
            Dim modificationDate As Date = ToLocalTime(pwcDocument.LastModified)
            Dim pwcVersions() As ContentStream = {
              New ContentStream With {
                .ChunkOffset = 0,
                .ChunkPosition = enumChunkPosition.chunksExhausted,
                .CreationDate = modificationDate,
                .Detail = _detail.Copy(detail),
                .LastModificationDate = modificationDate,
                .LastModifiedBy = _userId,
                .StreamLength = pwcDocument.Size
              }
            }
            FillExtendedProperties(_pwcBucketId, pwcVersions(0), GetTags(_pwcBucketId, pwcDocument))
            detail("ObjectId") = $"{objectId};{pwcDocument.VersionId}@{_pwcBucketId}"
            Return New ContentStream With {
              .AllVersions = pwcVersions,
              .ChunkOffset = 0,
              .ChunkPosition = enumChunkPosition.chunksExhausted,
              .CreatedBy = _userId,
              .CreationDate = modificationDate,
              .Detail = _detail.Copy(),
              .LastModificationDate = modificationDate,
              .LastModifiedBy = _userId,
              .StreamLength = pwcDocument.Size,
              .TransferTicket = Guid.NewGuid().ToString("N")
            }
          End If
        End If
        ' When this user holds a working copy, its size is reported instead of the published
        ' object's size.
        Dim result As New ContentStream With {
         .ChunkOffset = 0,
         .ChunkPosition = enumChunkPosition.chunksExhausted,
         .Detail = _detail.Copy(),
         .TransferTicket = Guid.NewGuid().ToString("N"),
         .StreamLength = If(pwcDocument, document).Size
        }
        Dim versions = GetAllVersionsCore(_bucketId, _detail)
        Dim cnt As Integer = versions.Count - 1
        Dim creationDate As Date = Date.MaxValue
        Dim createdBy As String = Nothing
        Dim lastModificationDate As Date = Date.MinValue
        Dim lastModifiedBy As String = Nothing
        Dim i As Integer = 0
        Dim allVersions() As ContentStream
        Dim version As Item
        Dim lastModified As Date
        Dim tags As Dictionary(Of String, String)
        ' The array has one slot per version, plus slot 0 for the working copy when present. That
        ' is why i starts at 1 in that case, and why the working copy's time seeds both the
        ' creation and the modification date.
        If pwcDocument Is Nothing Then
          ReDim allVersions(cnt)
        Else
          detail("ObjectId") = $"{objectId};{pwcDocument.VersionId}@{_pwcBucketId}"
          creationDate = ToLocalTime(pwcDocument.LastModified)
          lastModificationDate = creationDate
          ReDim allVersions(cnt + 1)
          allVersions(0) = New ContentStream With {
            .ChunkOffset = 0,
            .ChunkPosition = enumChunkPosition.chunksExhausted,
            .CreationDate = creationDate,
            .Detail = _detail.Copy(detail),
            .LastModificationDate = lastModificationDate,
            .LastModifiedBy = _userId,
            .StreamLength = pwcDocument.Size
          }
          FillExtendedProperties(_pwcBucketId, allVersions(0), GetTags(_pwcBucketId, pwcDocument))
          i = 1
        End If
        ' Tracks the earliest and the latest version time. createdBy and lastModifiedBy hold the
        ' version ids of those versions, so their tags can be read once after the loop.
        For j = 0 To cnt
          version = versions(j)
          lastModified = ToLocalTime(version.LastModifiedDateTime.Value)
          tags = GetTags(_bucketId, version.VersionId)
          If creationDate > lastModified Then
            creationDate = lastModified
            createdBy = version.VersionId
          End If
          If lastModificationDate < lastModified Then
            lastModificationDate = lastModified
            lastModifiedBy = version.VersionId
          End If
          detail("ObjectId") = $"{objectId};{version.VersionId}"
          allVersions(i) = New ContentStream With {
            .ChunkOffset = 0,
            .ChunkPosition = enumChunkPosition.chunksExhausted,
            .CreationDate = lastModified,
            .Detail = _detail.Copy(detail),
            .LastModificationDate = lastModified,
           .LastModifiedBy = GetModifiedBy(tags),
           .StreamLength = version.Size
         }
          FillExtendedProperties(_bucketId, allVersions(i), tags)
          i += 1
        Next
        ' Slots are filled in listing order and reordered only here, so slot 0 does not decide
        ' where the working copy ends up.
        Array.Sort(allVersions, ContentStreamComparer.Descending)
        result.AllVersions = allVersions
        ' Skipped when no date was found. Otherwise the creator comes from the
        ' "x-amz-meta-created-by" tag of the earliest version, and the last modifier from the
        ' "x-amz-meta-lastmodified-by" tag looked up with the latest version id.
        If creationDate < Date.MaxValue Then
          result.CreationDate = creationDate
          GetTags(_bucketId, createdBy).TryGetValue("x-amz-meta-created-by", result.CreatedBy)
          GetTags(If(pwcDocument Is Nothing, _bucketId, _pwcBucketId), lastModifiedBy).TryGetValue("x-amz-meta-lastmodified-by", result.LastModifiedBy)
          result.LastModificationDate = lastModificationDate
        End If
        Return result
      End Function

      ''' <summary>
      ''' Lists every version of the object id. The listing takes the id as prefix, so objects
      ''' whose names only begin with it are skipped. Returns Nothing when listing throws.
      ''' </summary>
      Private Function GetAllVersionsCore(ByVal bucketId As String, ByVal detail As ResourceInfo) As List(Of Item)
        Try
          Dim versions As New List(Of Item)
          Dim objectId As String = GetObjectId(detail)
          Dim observable As IObservable(Of Item) = _client.ListObjectsAsync(New ListObjectsArgs().
            WithBucket(bucketId).
            WithPrefix(objectId).
            WithRecursive(False).
            WithVersions(True))
          ' Blocks the calling thread until the observable completes. The loop exits when
          ' OnCompleted clears waiting, or after the first 5-second wait with no signal. An error
          ' only signals the handle, so the loop then ends at the next timeout and the versions
          ' collected so far are returned.
          Dim waiting As Boolean = True
          Using SubscriptionWaitHandle As New Threading.EventWaitHandle(initialState:=False, mode:=Threading.EventResetMode.AutoReset)
            Using subscription = observable.Subscribe(
                Sub(itm)
                  If itm.Key = objectId Then versions.Add(itm)
                End Sub,
                Sub(ex)
                  SubscriptionWaitHandle.Set()
                End Sub,
                Sub()
                  waiting = False
                  SubscriptionWaitHandle.Set()
                End Sub)
              Do While waiting
                waiting = SubscriptionWaitHandle.WaitOne(5000) AndAlso waiting
              Loop
              SyncLock SubscriptionWaitHandle
              End SyncLock
            End Using
          End Using
          Return versions
        Catch
          Return Nothing
        End Try
      End Function

      ''' <summary>
      ''' Reads from the working-copy bucket while this user holds the check-out, otherwise from the
      ''' main bucket. The factory is called inside the download callback, so tempStream stays
      ''' Nothing unless that callback runs.
      ''' </summary>
      Public Overrides Function GetContentStream(Of TStream As Stream)(ByVal streamFactory As Func(Of TStream)) As ContentStream
        Dim tempStream As TStream = Nothing
        Dim bucketId As String = If(IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut, _bucketId, _pwcBucketId)
        Dim document As ObjectStat = GetDocument(bucketId, Nothing, Sub(content As Stream)
                                                                      tempStream = streamFactory()
                                                                      content.CopyTo(tempStream)
                                                                    End Sub, True)
        Return CreateContentStreamResult(bucketId, document, tempStream)
      End Function

      ''' <summary>
      ''' A missing object counts as length 0 instead of an error.
      ''' </summary>
      Protected Friend Overrides Function GetContentStreamLength() As Long
        Dim document As ObjectStat = GetDocument(If(IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut, _bucketId, _pwcBucketId), Nothing, Nothing, True)
        If document Is Nothing Then Return 0
        Return document.Size
      End Function

      ''' <summary>
      ''' Returns metadata only, with no content, from the same bucket choice GetContentStream
      ''' makes.
      ''' </summary>
      Public Overrides Function GetObject() As ContentStream
        Dim bucketId As String = If(IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut, _bucketId, _pwcBucketId)
        Dim document As ObjectStat = GetDocument(bucketId, Nothing, Nothing, True)
        Return CreateContentStreamResult(bucketId, document, Nothing)
      End Function

      ''' <summary>
      ''' Returns Nothing for a missing document, unlike the other overload, which always returns a
      ''' dictionary. Callers such as the IsPrivateWorkingCopy getter rely on this to detect that no
      ''' working copy exists.
      ''' </summary>
      Private Function GetTags(ByVal bucketId As String, ByVal document As ObjectStat) As Dictionary(Of String, String)
        If document Is Nothing Then Return Nothing
        Return GetTags(bucketId, document.VersionId)
      End Function

      ''' <summary>
      ''' A failed or empty tag request yields an empty dictionary. Tags are read from last to first
      ''' and empty keys are skipped, so with a duplicated key the earlier tag wins: for [a=1, a=2],
      ''' a ends up as 1.
      ''' </summary>
      Private Function GetTags(ByVal bucketId As String, ByVal versionId As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        Dim CtSrc As CancellationTokenSource = CreateCancellationTokenSource()
        Dim objectId = GetObjectId(_detail, False, bucketId, versionId)
        Dim tags = Wait(_client.GetObjectTagsAsync(New GetObjectTagsArgs().WithPath(bucketId, objectId, versionId), GetCancellationToken(CtSrc)), CtSrc).GetSuccess(Nothing)?.TaggingSet?.Tag
        If tags IsNot Nothing Then
          Dim tag As Tag
          Dim key As String
          For i = tags.Count - 1 To 0 Step -1
            tag = tags(i)
            key = tag?.Key
            If Not String.IsNullOrEmpty(key) Then
              result(key) = tag.Value
            End If
          Next
        End If
        Return result
      End Function

    End Class
#End Region
#End Region

  End Class

End Namespace
