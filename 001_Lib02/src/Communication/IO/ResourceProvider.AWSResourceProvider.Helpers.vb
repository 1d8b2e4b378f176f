' Provides the object-store side of a resource provider through the Minio client. Content is
' written to a separate PWC bucket with tags for the creator, the last modifier, the version label
' and an expiry time. Renames copy whole version series and delete the old ones. Object ids may
' carry ";version" and "@bucket" suffixes, which are parsed out and written back. Every remote
' call goes through Wait, which applies _readWriteTimeout, cancels the token source on timeout and
' returns the failure instead of throwing it. PendingEndCheckOutActions swaps a ResourceProvider's
' inner implementation and later restores or commits it.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports System.Threading
Imports Lib02.Common.Generic
Imports Minio
Imports Minio.DataModel
Imports Minio.DataModel.Tags

Namespace Communication.IO

	Partial Public Class ResourceProvider
		Implements IResourceProvider

		Partial Private Class AWSResourceProvider
			Inherits ResourceProviderImpl

			''' <summary>
			''' Writes content to the PWC bucket under the current object id. If neither bucket
			''' holds the object, a new one is created with fresh tags. If only the main bucket
			''' holds it, a "not checked out" failure is returned. Failures are returned by casting
			''' the exception to ContentStream, not by throwing.
			''' </summary>
			Public Overrides Function SetContentStream(content As Stream) As ContentStream
				Dim document As ObjectStat = GetDocument(_pwcBucketId)
				Dim isEmpty As Boolean = content Is Nothing OrElse content.Length = 0L
				Try
					' Empty or missing content is replaced by a fixed three-byte stream, so a
					' non-empty object is always stored; the Finally block disposes only this
					' replacement.
					If isEmpty Then content = New MemoryStream(New Byte() {239, 187, 191})
					If document Is Nothing Then
						document = GetDocument(_bucketId)
						If document Is Nothing Then
							CreateDocumentCorePWC(CreatePWCTagging(_bucketId, Nothing), content)
						Else
							Return CType(New ContentStream.ContentStreamException("Object not checked out."), ContentStream)
						End If
					Else
						Dim tags As Dictionary(Of String, String)
						Dim modifiedBy As String
						' Ownership is checked from the tags only until this provider records a
						' check-out state; later writes skip the check.
						If IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut Then
							tags = GetTags(_pwcBucketId, document)
							modifiedBy = GetModifiedBy(tags)
							If String.Equals(modifiedBy, _userId) Then
								' The claim fails if the PWC tags have expired (or have no
								' readable expiry), or if no application type is set.
								If IsPWCExpired(tags) OrElse _applicationType = PatConstants.enumApplicationType.none Then Return CType(New ContentStream.ContentStreamException("Object not checked out."), ContentStream)
								' The application type is cast to the check-out enum, so the
								' recorded state depends on the calling application.
								MyBase.IsPrivateWorkingCopy = CType(_applicationType, enumPrivateWorkingCopy)
							Else
								Return CType(New Exception(String.Format("Document is already checked out by user '{0}'", modifiedBy)), ContentStream)
							End If
						End If
						Dim failure As Exception
						Dim mimeType As String = _detail.MimeType
						Dim cancellationTokenSource As CancellationTokenSource = CreateCancellationTokenSource()
						' The tags are rebuilt from the existing PWC object. The creator and
						' version label are kept and the expiry moves one day past now, so each
						' write extends the check-out.
						Dim putArgs As PutObjectArgs = New PutObjectArgs().WithBucket(_pwcBucketId).WithObject(GetObjectId(_detail)).WithObjectSize(content.Length).WithTagging(CreatePWCTagging(_pwcBucketId, document)).WithStreamData(content)
						If Not String.IsNullOrEmpty(mimeType) Then putArgs = putArgs.WithContentType(mimeType)
						' Wait returns Nothing on success; any exception, including a timeout,
						' becomes the returned result.
						failure = Wait(_client.PutObjectAsync(putArgs, GetCancellationToken(cancellationTokenSource)), cancellationTokenSource)
						If failure IsNot Nothing Then Return CType(failure, ContentStream)
					End If
				Finally
					If isEmpty AndAlso content IsNot Nothing Then content.Dispose()
				End Try
				' document is the stat read before the write, and is Nothing when the object has
				' just been created.
				Return CreateContentStreamResult(_pwcBucketId, document, Nothing)
			End Function

			''' <summary>
			''' Copies every version of a series, oldest first, onto the destination object id in
			''' the same bucket. Returns False without copying if the destination already exists. If
			''' a copy fails, it removes whatever has been written to the destination and returns
			''' False.
			''' </summary>
			Private Function CopyVersionSeries(bucketId As String, destination As ResourceInfo, versionSeries As List(Of Item)) As Boolean
				Dim objectId As String = GetObjectId(destination)
				Dim cancellationTokenSource As CancellationTokenSource = CreateCancellationTokenSource()
				Dim cancellationToken As CancellationToken = GetCancellationToken(cancellationTokenSource)
				If GetDocument(bucketId, destination, String.Empty, Nothing, False) Is Nothing Then
					' Each copy becomes the newest version at the destination, so the order
					' matters. For example, versions modified at 10:00 and 11:00 are copied in
					' that order, which leaves the 11:00 content current.
					versionSeries.Sort(ItemComparer.Instance)
					For i As Integer = 0 To versionSeries.Count - 1
						If Wait(_client.CopyObjectAsync(New CopyObjectArgs().WithBucket(bucketId).WithCopyObjectSource(New CopySourceObjectArgs().WithBucket(bucketId).WithObject(versionSeries(i).Key).WithVersionId(versionSeries(i).VersionId)).WithObject(objectId).WithReplaceMetadataDirective(True), cancellationToken), cancellationTokenSource) IsNot Nothing Then
							RemoveVersionSeries(bucketId, GetAllVersionsCore(bucketId, destination))
							Return False
						End If
					Next
					Return True
				Else
					Return False
				End If
			End Function

			<MethodImpl(MethodImplOptions.AggressiveInlining)>
			Private Function CreateCancellationTokenSource() As CancellationTokenSource
				' Without a timeout no source is created; callers then get a default token and
				' Wait blocks until the task ends.
				Return If(_readWriteTimeout > 0, New CancellationTokenSource(), Nothing)
			End Function

			''' <summary>
			''' Builds a fresh tag set from the existing object's tags. With appendPWCExpiredUtc
			''' True (a write during check-out), the version label is kept and an expiry one day
			''' ahead is added. With it False, the label is bumped: "0.0" becomes "1.0", and "1.3"
			''' becomes "1.4" for a minor change. A one-part label such as "2" is treated as "2.0"
			''' before bumping.
			''' </summary>
			Private Function CreatePWCTagging(bucketId As String, document As ObjectStat, Optional appendPWCExpiredUtc As Boolean = True, Optional checkInComment As String = Nothing, Optional isMajor As Boolean? = Nothing) As Tagging
				Dim createdBy As String = _userId
				Dim creationDateUtc As DateTime = DateTime.UtcNow
				Dim tags As Dictionary(Of String, String) = GetTags(bucketId, document)
				Dim parsedDate As DateTime
				Dim value As String = Nothing
				Dim versionLabel As String = "0.0"
				Dim parts As String()
				If tags IsNot Nothing Then
					If tags.TryGetValue("x-amz-meta-created-by", value) AndAlso Not String.IsNullOrEmpty(value) Then createdBy = value
					' The stored creation date is read with the invariant culture and adjusted to
					' UTC; if it is missing or unparsable, the current UTC time is kept.
					If tags.TryGetValue("x-amz-meta-creationdate-utc", value) AndAlso Not String.IsNullOrEmpty(value) AndAlso DateTime.TryParse(value, CultureInfo.InvariantCulture.DateTimeFormat, DateTimeStyles.AdjustToUniversal, parsedDate) Then creationDateUtc = parsedDate
					If tags.TryGetValue("x-amz-meta-versionlabel", value) AndAlso Not String.IsNullOrEmpty(value) Then
						If appendPWCExpiredUtc Then
							versionLabel = value
						ElseIf value = "0.0" Then
							versionLabel = "1.0"
						Else
							parts = value.Split(New Char() {"."c})
							If parts.Length = 1 Then parts = New String() {value, "0"}
							' A non-numeric part cannot be incremented; for a major bump the first
							' part is reset to "1", and for a minor bump the second part is reset
							' to "0".
							If isMajor.HasValue AndAlso isMajor.Value Then
								If IsNumeric(parts(0)) Then
									parts(0) = CStr(CInt(parts(0)) + 1)
								Else
									parts(0) = "1"
								End If
							Else
								If IsNumeric(parts(1)) Then
									parts(1) = CStr(CInt(parts(1)) + 1)
								Else
									parts(1) = "0"
								End If
							End If
							versionLabel = String.Join(".", parts)
						End If
					End If
				End If
				' Created-by and the creation date survive every rewrite, while lastmodified-by
				' always becomes the current user; GetModifiedBy reads that tag to decide who owns
				' a check-out.
				tags = New Dictionary(Of String, String) From {
					{"x-amz-meta-created-by", createdBy},
					{"x-amz-meta-creationdate-utc", creationDateUtc.ToString("o", CultureInfo.InvariantCulture.DateTimeFormat)},
					{"x-amz-meta-lastmodified-by", _userId},
					{"x-amz-meta-versionlabel", versionLabel}
				}
				' The expiry is written in round-trip "o" format, which IsPWCExpired parses back.
				If appendPWCExpiredUtc Then tags.Add("x-amz-meta-pwc-expired-utc", DateTime.UtcNow.AddDays(1).ToString("o", CultureInfo.InvariantCulture.DateTimeFormat))
				If Not String.IsNullOrEmpty(checkInComment) Then tags.Add("x-amz-meta-checkin-comment", checkInComment)
				' CStr on a Boolean stores "True" or "False".
				If isMajor.HasValue Then tags.Add("x-amz-meta-is-major", CStr(isMajor.Value))
				Return New Tagging(tags, True)
			End Function

			''' <summary>
			''' Copies tag values into the CMIS-named extended properties of cs; a missing label is
			''' reported as "1.0", and tags must not be Nothing.
			''' </summary>
			Private Sub FillExtendedProperties(bucketId As String, cs As ContentStream, tags As Dictionary(Of String, String))
				Dim versionLabel As String = Nothing
				Dim checkInComment As String = Nothing
				If Not tags.TryGetValue("x-amz-meta-versionlabel", versionLabel) Then versionLabel = "1.0"
				cs.ExtendedProperty("cmis:versionlabel") = versionLabel
				' Is compares the strings by reference, so the flag is True only when the caller
				' passes the _pwcBucketId field itself.
				cs.ExtendedProperty("cmis:isversionseriescheckedout") = bucketId Is _pwcBucketId
				If tags.TryGetValue("x-amz-meta-checkin-comment", checkInComment) Then cs.ExtendedProperty("cmis:checkincomment") = checkInComment
			End Sub

			<MethodImpl(MethodImplOptions.AggressiveInlining)>
			Private Shared Function GetCancellationToken(cancellationTokenSource As CancellationTokenSource) As CancellationToken
				' A default token never cancels, which matches the case where no timeout is
				' configured.
				Dim token As CancellationToken
				If cancellationTokenSource Is Nothing Then
					token = Nothing
				Else
					token = cancellationTokenSource.Token
				End If
				Return token
			End Function

			Protected Overrides Function GetCredentialsPath() As String
				Return _storageItem.DriveOrRepositoryId
			End Function

			''' <summary>
			''' Shorthand that resolves the object from the current _detail.
			''' </summary>
			Private Function GetDocument(bucketId As String, Optional versionId As String = "", Optional getContent As Action(Of Stream) = Nothing, Optional allowBucketRedirection As Boolean = False) As ObjectStat
				Return GetDocument(bucketId, _detail, versionId, getContent, allowBucketRedirection)
			End Function

			<MethodImpl(MethodImplOptions.AggressiveInlining)>
			Private Function GetDocument(bucketId As String, resourceDetail As ResourceInfo, versionId As String, getContent As Action(Of Stream), allowBucketRedirection As Boolean) As ObjectStat
				Try
					Dim cancellationTokenSource As CancellationTokenSource = CreateCancellationTokenSource()
					Dim cancellationToken As CancellationToken = GetCancellationToken(cancellationTokenSource)
					' With allowBucketRedirection, an "@bucket" suffix naming the PWC bucket
					' replaces bucketId through the ByRef argument.
					Dim objectId As String = GetObjectId(resourceDetail, allowBucketRedirection, bucketId, versionId)
					Dim request As Task(Of ObjectStat) = If(getContent Is Nothing, _client.StatObjectAsync(AWSHelper.WithPath(New StatObjectArgs(), bucketId, objectId, versionId), cancellationToken), _client.GetObjectAsync(AWSHelper.WithPath(New GetObjectArgs(), bucketId, objectId, versionId).WithCallbackStream(getContent), cancellationToken))
					Return Wait(Of ObjectStat)(request, cancellationTokenSource).GetSuccess(Nothing)
				Catch ex As Exception
					Return Nothing
				End Try
			End Function

			Private Function GetModifiedBy(tags As Dictionary(Of String, String)) As String
				Dim modifiedBy As String = Nothing
				' If tags is Nothing, the result stays Nothing.
				tags?.TryGetValue("x-amz-meta-lastmodified-by", modifiedBy)
				Return modifiedBy
			End Function

			''' <summary>
			''' Passing String.Empty for versionId means any ";version" suffix is cut off but not
			''' reported back.
			''' </summary>
			Private Function GetObjectId(resourceDetail As ResourceInfo) As String
				Dim bucketId As String = Nothing
				Dim versionId As String = String.Empty
				Return GetObjectId(resourceDetail, False, bucketId, versionId)
			End Function

			''' <summary>
			''' Scans the object id from its end down to index 1, so a separator in the first
			''' character is never recognised. The first ";" found ends the scan: the id is cut
			''' there, and the tail becomes versionId only when versionId arrived as Nothing. An "@"
			''' suffix is honoured once, only if redirection is allowed and it names the PWC bucket.
			''' For example, with the PWC bucket id "pwc", "a.txt;v7@pwc" sets oBucketId to "pwc",
			''' versionId to "v7" and the id to "a.txt".
			''' </summary>
			Private Function GetObjectId(resourceDetail As ResourceInfo, allowBucketRedirection As Boolean, ByRef oBucketId As String, ByRef versionId As String) As String
				Dim objectId As String = resourceDetail.ObjectId
				Dim chars As Char() = If(objectId?.ToCharArray(), _emptyObjectId)
				Dim lastIndex As Integer = chars.Length - 1
				For i As Integer = lastIndex To 1 Step -1
					Select Case chars(i)
						Case ";"c
							If versionId Is Nothing Then versionId = New String(chars, i + 1, lastIndex - i)
							objectId = New String(chars, 0, i)
							Exit For
						Case "@"c
							If allowBucketRedirection Then
								If String.Equals(_pwcBucketId, New String(chars, i + 1, lastIndex - i)) Then
									oBucketId = _pwcBucketId
									objectId = New String(chars, 0, i)
									lastIndex = i - 1
								End If
								allowBucketRedirection = False
							End If
					End Select
				Next
				' The id is joined under the firm, the path and the container, and backslashes
				' become slashes so the key uses "/" on every platform.
				Return System.IO.Path.Combine(_storageItem.Firm, _storageItem.Path, resourceDetail.Container, objectId).Replace("\"c, "/"c)
			End Function

			''' <summary>
			''' Services from the base class take priority; otherwise the underlying client is
			''' returned if it is of the requested type.
			''' </summary>
			Public Overrides Function GetService(Of TService As Class)() As TService
				Dim service As TService = MyBase.GetService(Of TService)()
				Dim result As Object
				If service IsNot Nothing Then
					result = service
				ElseIf TypeOf _client Is TService Then
					result = _client
				Else
					result = Nothing
				End If
				Return CType(result, TService)
			End Function

			''' <summary>
			''' Rebuilds the id in the "object;version@bucket" form that GetObjectId parses. The
			''' example above yields the full path ending in "a.txt;v7@pwc", and a plain id without
			''' a version is returned unchanged.
			''' </summary>
			Protected Overrides Function GetVersionSeriesId() As String
				Dim versionId As String = Nothing
				Dim bucketId As String = Nothing
				Dim objectId As String = GetObjectId(_detail, True, bucketId, versionId)
				If String.IsNullOrEmpty(bucketId) Then
					Return If(String.IsNullOrEmpty(versionId), objectId, String.Format("{0};{1}", objectId, versionId))
				Else
					Return String.Format("{0};{1}@{2}", objectId, versionId, bucketId)
				End If
			End Function

			''' <summary>
			''' A missing, empty or unparsable expiry counts as expired; otherwise the check-out has
			''' expired once that UTC time is earlier than now.
			''' </summary>
			Private Function IsPWCExpired(tags As Dictionary(Of String, String)) As Boolean
				Dim expiredUtc As String = Nothing
				tags?.TryGetValue("x-amz-meta-pwc-expired-utc", expiredUtc)
				Try
					Return String.IsNullOrEmpty(expiredUtc) OrElse DateTime.Compare(DateTime.Parse(expiredUtc, CultureInfo.InvariantCulture.DateTimeFormat, DateTimeStyles.AdjustToUniversal), DateTime.UtcNow) < 0
				Catch ex As Exception
					Return True
				End Try
			End Function

			Public Overrides Function ResetVersionLabels() As Boolean
				Return MyBase.ResetVersionLabels()
			End Function

			''' <summary>
			''' Starts a delete for every version in parallel and waits for them, bounded by
			''' _readWriteTimeout; the token is cancelled if the wait runs out. The failures of
			''' individual tasks are merged into one flattened AggregateException. Returns Nothing
			''' for an empty list or when every delete succeeds, and an exception thrown while
			''' waiting is returned as it is.
			''' </summary>
			Private Function RemoveVersionSeries(bucketId As String, versionSeries As List(Of Item)) As Exception
				Dim lastIndex As Integer = versionSeries.Count - 1
				If lastIndex < 0 Then Return Nothing
				Try
					Dim tasks(lastIndex) As Task
					Dim aggregate As AggregateException = Nothing
					If _readWriteTimeout > 0 Then
						Dim cancellationTokenSource As CancellationTokenSource = CreateCancellationTokenSource()
						Dim cancellationToken As CancellationToken = GetCancellationToken(cancellationTokenSource)
						For i As Integer = 0 To lastIndex
							tasks(i) = _client.RemoveObjectAsync(New RemoveObjectArgs().WithBucket(bucketId).WithObject(versionSeries(i).Key).WithVersionId(versionSeries(i).VersionId), cancellationToken)
						Next
						If Not Task.WaitAll(tasks, _readWriteTimeout) Then cancellationTokenSource.Cancel(False)
					Else
						For i As Integer = 0 To lastIndex
							tasks(i) = _client.RemoveObjectAsync(New RemoveObjectArgs().WithBucket(bucketId).WithObject(versionSeries(i).Key).WithVersionId(versionSeries(i).VersionId), CancellationToken.None)
						Next
						Task.WaitAll(tasks)
					End If
					For i As Integer = 0 To lastIndex
						Dim taskException As AggregateException = tasks(i).Exception
						If taskException IsNot Nothing Then
							If aggregate Is Nothing Then
								aggregate = taskException
							Else
								aggregate = New AggregateException(New Exception() {aggregate.Flatten(), taskException})
							End If
						End If
					Next
					Return aggregate?.Flatten()
				Catch ex As Exception
					Return ex
				End Try
			End Function

			''' <summary>
			''' Moves the object to a new id. The PWC series is copied first, then the main series,
			''' and only when both succeed does _detail switch to the target and the old series get
			''' deleted. A PWC object that this provider has not claimed makes the rename fail. The
			''' check-out state is restored at the end.
			''' </summary>
			Public Overrides Function RenameResource(name As String) As Boolean
				' Renaming to the same id succeeds without doing anything.
				If String.Equals(name, _detail.ObjectId) Then Return True
				Dim document As ObjectStat = GetDocument(_pwcBucketId)
				Dim target As ResourceInfo = _detail.Copy(New Dictionary(Of String, Object) From {{"ObjectId", name}})
				Dim privateWorkingCopy As enumPrivateWorkingCopy = IsPrivateWorkingCopy
				Dim copiedSeries As New List(Of (String, List(Of Item)))(2)
				Dim failed As Boolean = False
				Try
					If document IsNot Nothing Then
						If privateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut Then
							failed = True
							Return False
						End If
						Dim pwcVersions As List(Of Item) = GetAllVersionsCore(_pwcBucketId, _detail)
						If Not CopyVersionSeries(_pwcBucketId, target, pwcVersions) Then
							failed = True
							Return False
						End If
						' The check-out state is cleared while the main series is copied, and set
						' back from privateWorkingCopy after the Finally block.
						MyBase.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
						copiedSeries.Add((_pwcBucketId, pwcVersions))
					End If
					document = GetDocument(_bucketId)
					If document IsNot Nothing Then
						Try
							Dim versions As List(Of Item) = GetAllVersionsCore(_bucketId, _detail)
							If CopyVersionSeries(_bucketId, target, versions) Then
								copiedSeries.Add((_bucketId, versions))
							Else
								failed = True
							End If
						Catch ex As Exception
							failed = True
						End Try
					End If
				Catch ex As Exception
					failed = True
				Finally
					' The old versions are removed only after everything has been copied, so a
					' failure leaves the original object intact. On failure, the copies made in
					' the PWC bucket under the target are removed.
					If Not failed Then
						_detail = target
						For i As Integer = 0 To copiedSeries.Count - 1
							RemoveVersionSeries(copiedSeries(i).Item1, copiedSeries(i).Item2)
						Next
					ElseIf copiedSeries.Count <> 0 Then
						RemoveVersionSeries(_pwcBucketId, GetAllVersionsCore(_pwcBucketId, target))
					End If
				End Try
				MyBase.IsPrivateWorkingCopy = privateWorkingCopy
				Return Not failed
			End Function

			Public Overrides Sub ResetIsPrivateWorkingCopy()
				MyBase.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
			End Sub

			''' <summary>
			''' DateTime.MinValue is kept as the "no date" sentinel, and Local values are returned
			''' unchanged. Any other value is treated as UTC and converted to _timeZoneInfo.
			''' </summary>
			Private Function ToLocalTime(value As DateTime) As DateTime
				If DateTime.Compare(value, DateTime.MinValue) = 0 Then
					Return DateTime.MinValue
				ElseIf value.Kind = DateTimeKind.Local Then
					Return value
				Else
					Return TimeZoneInfo.ConvertTimeFromUtc(value, _timeZoneInfo)
				End If
			End Function

			''' <summary>
			''' Returns True if at least one of the two values was found. An unparsable date becomes
			''' DateTime.MinValue, and a missing creator becomes Nothing.
			''' </summary>
			Private Function TryGetCreatedValues(tags As Dictionary(Of String, String), ByRef createdBy As String, ByRef creationDateUtc As DateTime) As Boolean
				If tags Is Nothing Then Return False
				Dim value As String = Nothing
				If Not tags.TryGetValue("x-amz-meta-creationdate-utc", value) OrElse Not DateTime.TryParse(value, CultureInfo.InvariantCulture.DateTimeFormat, DateTimeStyles.AdjustToUniversal, creationDateUtc) Then creationDateUtc = DateTime.MinValue
				If Not tags.TryGetValue("x-amz-meta-created-by", createdBy) Then createdBy = Nothing
				Return Not String.IsNullOrEmpty(createdBy) OrElse DateTime.Compare(creationDateUtc, DateTime.MinValue) <> 0
			End Function

			''' <summary>
			''' Blocks on task, with a bound when _readWriteTimeout is positive, and cancels the
			''' source on timeout. An unfinished task reports its own exception or, failing that, a
			''' TaskCanceledException. A faulted wait throws, and that exception is caught and
			''' returned; Nothing means success.
			''' </summary>
			Private Function Wait(task As Task, cancellationTokenSource As CancellationTokenSource) As Exception
				Try
					If _readWriteTimeout > 0 Then
						If Not task.Wait(_readWriteTimeout) Then
							If cancellationTokenSource IsNot Nothing Then cancellationTokenSource.Cancel(False)
						End If
					Else
						task.Wait()
					End If
					Dim failure As Exception
					If Not task.IsCompleted Then
						failure = task.Exception
						If failure Is Nothing Then
							failure = New TaskCanceledException()
						End If
					Else
						failure = task.Exception
					End If
					Return failure
				Catch ex As Exception
					Return ex
				End Try
			End Function

			''' <summary>
			''' Does the same as the untyped Wait but wraps the outcome in Response(Of T),
			''' converting either the task result or the exception; GetDocument reads it with
			''' GetSuccess.
			''' </summary>
			Private Function Wait(Of T)(task As Task(Of T), cancellationTokenSource As CancellationTokenSource) As Response(Of T)
				Try
					If _readWriteTimeout > 0 Then
						If Not task.Wait(_readWriteTimeout) Then
							If cancellationTokenSource IsNot Nothing Then cancellationTokenSource.Cancel(False)
						End If
					Else
						task.Wait()
					End If
					If task.IsCompleted Then
						Dim completedFailure As Exception = task.Exception
						If completedFailure Is Nothing Then
							Return CType(task.Result, Response(Of T))
						End If
						Return CType(completedFailure, Response(Of T))
					End If
					Dim failure As Exception = task.Exception
					If failure Is Nothing Then
						failure = New TaskCanceledException()
					End If
					Return CType(failure, Response(Of T))
				Catch ex As Exception
					Return CType(ex, Response(Of T))
				End Try
			End Function

			''' <summary>
			''' Orders content streams by LastModificationDate. Nothing counts as DateTime.MinValue,
			''' so null entries come first in Ascending order and last in Descending order.
			''' </summary>
			Private Class ContentStreamComparer
				Implements IComparer(Of ContentStream)

				Private ReadOnly _ascending As Boolean
				Public Shared ReadOnly Ascending As New ContentStreamComparer(True)
				Public Shared ReadOnly Descending As New ContentStreamComparer(False)

				Private Sub New(isAscending As Boolean)
					_ascending = isAscending
				End Sub

				Public Function Compare(x As ContentStream, y As ContentStream) As Integer Implements IComparer(Of ContentStream).Compare
					Dim xDate As DateTime = If(x Is Nothing, DateTime.MinValue, x.LastModificationDate)
					Dim yDate As DateTime = If(y Is Nothing, DateTime.MinValue, y.LastModificationDate)
					Return If(_ascending, DateTime.Compare(xDate, yDate), DateTime.Compare(yDate, xDate))
				End Function
			End Class

			''' <summary>
			''' Orders version items by last-modified time with null items first; every non-null
			''' item must have LastModifiedDateTime set, because .Value is read directly.
			''' </summary>
			Private Class ItemComparer
				Implements IComparer(Of Item)

				Public Shared ReadOnly Instance As New ItemComparer()

				Private Sub New()
				End Sub

				Public Function Compare(x As Item, y As Item) As Integer Implements IComparer(Of Item).Compare
					If x Is Nothing Then
						Return If(y Is Nothing, 0, -1)
					ElseIf y Is Nothing Then
						Return 1
					Else
						Return DateTime.Compare(x.LastModifiedDateTime.Value, y.LastModifiedDateTime.Value)
					End If
				End Function
			End Class
		End Class

		Public Class Exceptions

			''' <summary>
			''' Carries the resource and storage item that a failed content write referred to. The
			''' serialization constructor and GetObjectData must use the same keys, "ResourceInfo"
			''' and "StorageItem", for a round trip to work.
			''' </summary>
			<Serializable>
			Public Class SetContentStreamException
				Inherits ContentStream.ContentStreamException

				Public ReadOnly ResourceInfo As ResourceInfo
				Public ReadOnly StorageItem As StorageInfo.StorageItem

				Public Sub New(info As ResourceInfo, item As StorageInfo.StorageItem)
					MyBase.New(Nothing)
					Me.ResourceInfo = info
					StorageItem = item
				End Sub

				Protected Sub New(info As SerializationInfo, context As StreamingContext)
					MyBase.New(info, context)
					Me.ResourceInfo = DirectCast(info.GetValue("ResourceInfo", GetType(ResourceInfo)), ResourceInfo)
					StorageItem = DirectCast(info.GetValue("StorageItem", GetType(StorageInfo.StorageItem)), StorageInfo.StorageItem)
				End Sub

				Public Overrides Sub GetObjectData(info As SerializationInfo, context As StreamingContext)
					MyBase.GetObjectData(info, context)
					info.AddValue("ResourceInfo", Me.ResourceInfo, GetType(ResourceInfo))
					info.AddValue("StorageItem", StorageItem, GetType(StorageInfo.StorageItem))
				End Sub
			End Class

		End Class

		''' <summary>
		''' Decides once, at type initialisation, what kind of executable hosts the library. A
		''' service application type always maps to other; after that come WPF, then Windows Forms
		''' (by a running message loop or by stack inspection), then other.
		''' </summary>
		Public Class ExecutableTypeSelector

			Public Shared ReadOnly ExecutableType As ThinClient.enumExecutableType = GetExecutableType()

			Private Shared Function GetExecutableType() As ThinClient.enumExecutableType
				If _applicationType = PatConstants.enumApplicationType.service Then
					Return ThinClient.enumExecutableType.other
				ElseIf IsWpfApplication() Then
					Return ThinClient.enumExecutableType.wpfApplication
				ElseIf System.Windows.Forms.Application.MessageLoop OrElse IsWindowsFormsApplication() Then
					Return ThinClient.enumExecutableType.winFormsApplication
				Else
					Return ThinClient.enumExecutableType.other
				End If
			End Function

			''' <summary>
			''' Walks the current call stack, skipping this method's own frame. For any declaring
			''' type that derives from the Visual Basic ApplicationBase, it walks that type's base
			''' chain looking for a name that starts with "WindowsForms" and ends with
			''' "ApplicationBase". Any exception counts as False.
			''' </summary>
			Private Shared Function IsWindowsFormsApplication() As Boolean
				Try
					Dim trace As New StackTrace()
					Dim frames As StackFrame() = trace.GetFrames()
					For i As Integer = 1 To frames.Length - 1
						Dim declaringType As Type = frames(i).GetMethod().DeclaringType
						If GetType(Microsoft.VisualBasic.ApplicationServices.ApplicationBase).IsAssignableFrom(declaringType) Then
							Dim currentType As Type = declaringType
							Do
								If currentType.Name.StartsWith("WindowsForms", StringComparison.OrdinalIgnoreCase) AndAlso currentType.Name.EndsWith("ApplicationBase", StringComparison.OrdinalIgnoreCase) Then
									Return True
								End If
								' A type without a base becomes Object, which ends the loop.
								currentType = If(currentType.BaseType, GetType(Object))
							Loop Until currentType Is GetType(Object)
						End If
					Next
					Return False
				Catch ex As Exception
					Return False
				End Try
			End Function

		End Class

		Private Class FolderInfo
			Public ReadOnly Name As String
			Public ReadOnly Path As String

			Public Sub New(folderName As String, folderPath As String)
				Name = folderName
				Path = folderPath
			End Sub
		End Class

		Partial Private Class PendingEndCheckOutActions
			''' <summary>
			''' The original inner implementations are kept here so that Break and CancelCheckOut
			''' can put the source back.
			''' </summary>
			Private _innerSource As ResourceProviderImpl
			Private _innerTarget As ResourceProviderImpl
			Private _source As ResourceProvider
			Private _target As ResourceProvider

			''' <summary>
			''' From here on the source delegates to the target's implementation, until Break or
			''' CancelCheckOut restores the source; CheckIn leaves the swap in place.
			''' </summary>
			Private Sub New(source As ResourceProvider, target As ResourceProvider)
				_source = source
				_target = target
				_innerSource = source._innerResourceProvider
				_innerTarget = target._innerResourceProvider
				source._innerResourceProvider = _innerTarget
			End Sub

			''' <summary>
			''' Rolls back the source's movement if it is checked out, and restores the source and
			''' unregisters only if that rollback reports no failure; otherwise nothing changes and
			''' False is returned.
			''' </summary>
			Private Function Break() As Boolean
				Dim result As ContentStream = If(_innerSource.IsCheckedOut, _innerSource.RollbackMovement(), Nothing)
				If result Is Nothing OrElse result.Failure Is Nothing Then
					_source._innerResourceProvider = _innerSource
					Disconnect()
					Return True
				Else
					Return False
				End If
			End Function

			''' <summary>
			''' Unregisters first, then undoes the target's movement and cancels the check-out on
			''' the restored source implementation.
			''' </summary>
			Public Function CancelCheckOut() As ContentStream
				Disconnect()
				_innerTarget.RollbackMovement()
				_source._innerResourceProvider = _innerSource
				Return _innerSource.CancelCheckOut()
			End Function

			''' <summary>
			''' Deletes the source document after any rollback and checks the content in through the
			''' target implementation.
			''' </summary>
			Public Function CheckIn(major As Boolean, checkinComment As String) As ContentStream
				Disconnect()
				If _innerSource.IsCheckedOut Then _innerSource.RollbackMovement()
				_innerSource.DeleteDocument(True)
				Return _innerTarget.CheckIn(major, checkinComment)
			End Function

			''' <summary>
			''' Registers this instance on both providers so that either one can find the pending
			''' actions; Disconnect clears both.
			''' </summary>
			Private Sub Connect()
				_source._pendingEndCheckOutActions = Me
				_target._pendingEndCheckOutActions = Me
			End Sub

			Private Sub Disconnect()
				_source._pendingEndCheckOutActions = Nothing
				_target._pendingEndCheckOutActions = Nothing
			End Sub
		End Class

	End Class

End Namespace
