' Keeps one shared MinIO/S3 client for each combination of endpoint, bucket, credentials and
' timeouts, and ties its lifetime to application sessions. GetInstance looks up the cache by a
' composite key. On a miss, the constructor builds the client, makes sure the versioned main
' bucket and a hash-named PWC bucket exist, and joins the caller's session. Each joined session
' adds Free to a shared per-session handler list, so when SessionManager raises SessionRemoved,
' the instance disposes itself once its last session is gone. Async client calls are blocked on
' through Wait, which turns a timeout into cancellation and returns failures as values instead of
' throwing.
Imports Lib02.Common.Generic
Imports Lib02.Communication.UI
Imports Lib02.Security

Imports Minio
Imports Minio.DataModel
Imports Minio.DataModel.ObjectLock
Imports Lib04.Common.CommonFunctions
Imports Lib02.Common.IO
Imports Lib02.Communication.IO
Imports Common.Generic
Imports System.Threading

Namespace Communication.IO

	Public Class AWSRepository
		Implements IDisposable

		''' <summary>
		''' Metadata header names in the S3 user-defined form, which requires the x-amz-meta-
		''' prefix.
		''' </summary>
		Public Const TagCheckInComment As String = "x-amz-meta-checkin-comment"
		Public Const TagCreatedBy As String = "x-amz-meta-created-by"
		Public Const TagCreationDate As String = "x-amz-meta-creationdate-utc"
		Public Const TagIsVersionSeriesCheckedOut As String = "x-amz-meta-isversionseriescheckedout"
		Public Const TagIsMajor As String = "x-amz-meta-is-major"
		Public Const TagLastModifiedBy As String = "x-amz-meta-lastmodified-by"
		Public Const TagPWCExpiredUtc As String = "x-amz-meta-pwc-expired-utc"
		Public Const TagTitle As String = "x-amz-meta-title"
		Public Const TagVersionLabel As String = "x-amz-meta-versionlabel"

		''' <summary>
		''' Blocks on a task that has no result and returns its failure instead of throwing. Without
		''' a token source the wait is unbounded; with one it lasts at most readWriteTimeout ms, and
		''' the source is then cancelled. Cancel(False) lets every registered callback run even if
		''' one throws.
		''' </summary>
		Private Shared ReadOnly _fnAwait As Func(Of (Task, CancellationTokenSource, Integer), Exception) =
			Function(args As (t As Task, cts As CancellationTokenSource, readWriteTimeout As Integer)) As Exception
				Dim t = args.t
				Dim cts = args.cts
				Dim readWriteTimeout = args.readWriteTimeout

				Try
					If cts Is Nothing Then
						t.Wait()
					Else
						If Not t.Wait(readWriteTimeout) Then
							cts.Cancel(False)
						End If
					End If
					' Task.Wait rethrows faults and cancellations, so those normally arrive
					' through the Catch. A completed task gives Nothing on success. A task still
					' running after the timeout gives its exception if any, else a new
					' TaskCanceledException, so a timed-out call never yields Nothing.
					Return If(t.IsCompleted, t.Exception, (If(CType(t.Exception, Exception), New TaskCanceledException())))
				Catch ex As Exception
					Return ex
				End Try
			End Function
		Private ReadOnly _awaiter As UIAwaiter
		''' <summary>
		''' The bucket-id used to address the whole bucket
		''' </summary>
		Public ReadOnly BucketId As String
		Public ReadOnly Client As MinioClient
		Private ReadOnly _free As Action(Of String) = AddressOf Free

		''' <summary>
		''' Cache of live instances keyed by GetKey, compared case-insensitively; it also serves as
		''' the lock for creation, disposal and freeing, and is always taken before _sessionIds.
		''' </summary>
		Private Shared ReadOnly _instances As New Dictionary(Of String, AWSRepository)(StringComparer.OrdinalIgnoreCase)
		Private ReadOnly _key As String
		''' <summary>
		''' The bucket-id used for temporary copies of the documents that have been checked out.
		''' </summary>
		Public ReadOnly PWCBucketId As String
		Public ReadOnly ReadWriteTimeout? As Integer
		''' <summary>
		''' Ids of the sessions using this instance; Dispose sets it to Nothing, which is what
		''' IsDisposed reports.
		''' </summary>
		Private _sessionIds As New HashSet(Of String)
		''' <summary>
		''' Maps each session id to a multicast delegate combining the Free callbacks of every
		''' instance joined to that session.
		''' </summary>
		Private Shared ReadOnly _sessionRemovedHandler As New Dictionary(Of String, Action(Of String))

		''' <summary>
		''' The instance caches itself and joins the session only when every step succeeded. With
		''' throwException False, a failing setup sets doContinue, so GetInstance returns an
		''' instance that is neither cached nor tied to a session.
		''' </summary>
		Private Sub New(key As String, serviceUri As Uri, bucketId As String, credentials As UserPasswordInfo.LoginCredentials, sessionId As String, connectTimeout As Integer?, readWriteTimeout As Integer?, throwException As Boolean)
			Dim doContinue = False

			_key = key

			' Chosen before setup starts because every Wait call, including those below, goes
			' through this awaiter.
			Select Case ResourceProvider.ExecutableType
				Case ThinClient.enumExecutableType.winFormsApplication
					_awaiter = WinFormsAwaiter.Instance
				Case ThinClient.enumExecutableType.wpfApplication
					_awaiter = WpfAwaiter.Instance
				Case Else
					_awaiter = UIAwaiter.Instance
			End Select

			Try
				' One token source serves all setup calls; once a call exceeds its 5000 ms limit
				' and cancels it, the token passed to later calls is already cancelled.
				Dim cts = New CancellationTokenSource()
				Dim ct = cts.Token

				Me.BucketId = bucketId
				Client = New MinioClient().WithEndpoint(serviceUri.Authority).WithCredentials(credentials.UserName, New String(credentials.ConvertPasswordToCharArray()))
				If String.Equals(serviceUri.Scheme, "https", StringComparison.OrdinalIgnoreCase) Then Client = Client.WithSSL()
				If connectTimeout.HasValue Then Client = Client.WithTimeout(connectTimeout.Value)
				Client = Client.Build()
				Dim versionStatus As VersioningConfiguration
				' Two rounds: check for the bucket, create it with object lock if missing. A
				' creation failure in round 0 is ignored so round 1 checks again, accepting a
				' bucket that appeared meanwhile; only a failure in round 1 throws or ends setup.
				For attempt = 0 To 1
					Dim exists = Me.Wait(Client.BucketExistsAsync(New BucketExistsArgs().WithBucket(bucketId), ct), cts, 5000)
					If exists.Success Then Exit For
					Try
						Dim makeError = Me.Wait(Client.MakeBucketAsync(New MakeBucketArgs().WithBucket(bucketId).WithObjectLock(), ct), cts, 5000)
						If makeError IsNot Nothing Then Throw makeError
					Catch ex As Exception
						If attempt <> 0 Then
							If throwException Then Throw
							doContinue = True
							Exit For
						End If
					End Try
				Next
				' Versioning is switched on for the main bucket unless already Enabled; a failure
				' there throws into the outer Catch.
				versionStatus = Me.Wait(Client.GetVersioningAsync(New GetVersioningArgs().WithBucket(bucketId), ct), cts, 5000).Success
				If Not String.Equals("Enabled", versionStatus.Status, StringComparison.OrdinalIgnoreCase) Then
					Dim setError = Me.Wait(Client.SetVersioningAsync(New SetVersioningArgs().WithBucket(bucketId).WithVersioningEnabled(), ct), cts, 5000)
					If setError IsNot Nothing Then Throw setError
				End If

				' Derived from a hash of the main bucket id and lowercased, as S3 bucket names
				' must be lowercase, so a given main bucket always maps to the same PWC bucket.
				Me.PWCBucketId = Lib04.Common.CommonFunctions.CommonFunctions.GenerateHash32Id(bucketId).ToLowerInvariant()

				' Same two-round check as for the main bucket, but without object lock, and a
				' round 1 failure is wrapped with its own message.
				For attempt = 0 To 1
					Dim exists = Me.Wait(Client.BucketExistsAsync(New BucketExistsArgs().WithBucket(Me.PWCBucketId), ct), cts, 5000)
					If exists.Success Then Exit For
					Try
						Dim makePwcError = Me.Wait(Client.MakeBucketAsync(New MakeBucketArgs().WithBucket(Me.PWCBucketId), ct), cts, 5000)
						If makePwcError IsNot Nothing Then Throw makePwcError
					Catch ex As Exception
						If attempt <> 0 Then
							If throwException Then Throw New Exception("Unable to create pwc-bucket.", ex)
							doContinue = True
							Exit For
						End If
					End Try
				Next
				versionStatus = Me.Wait(Client.GetVersioningAsync(New GetVersioningArgs().WithBucket(Me.PWCBucketId), ct), cts, 5000).Success
				' Versioning on the PWC bucket is suspended, so rewriting an object replaces it
				' rather than keeping older versions; the result of this call is not checked.
				If String.Equals("Enabled", versionStatus.Status, StringComparison.OrdinalIgnoreCase) Then Me.Wait(Client.SetVersioningAsync(New SetVersioningArgs().WithBucket(Me.PWCBucketId).WithVersioningSuspended(), ct), cts, 5000)

			Catch ex As Exception
				If throwException Then Throw
				doContinue = True

			End Try

			' Stored as given; the setup calls above use their own fixed 5000 ms limit.
			Me.ReadWriteTimeout = readWriteTimeout

			If Not doContinue Then
				JoinSession(sessionId)
				_instances.Add(key, Me)
			End If
		End Sub
		''' <summary>
		''' Joins the session on a cached instance or builds a new one under the cache lock;
		''' bucketId is lowercased and handed back to the caller through ByRef.
		''' </summary>
		Public Shared Function GetInstance(serviceUri As Uri, ByRef bucketId As String, credentials As UserPasswordInfo.LoginCredentials, sessionId As String, Optional connectTimeout As Integer? = Nothing, Optional readWriteTimeout As Integer? = Nothing, Optional throwException As Boolean = False) As AWSRepository

			bucketId = bucketId?.ToLowerInvariant()

			Dim key = GetKey(serviceUri, bucketId, credentials, connectTimeout, readWriteTimeout)
			Dim instance As AWSRepository = Nothing
			SyncLock _instances
				If _instances.TryGetValue(key, instance) Then
					instance.JoinSession(sessionId)
					Return instance
				Else
					Return New AWSRepository(key, serviceUri, bucketId, credentials, sessionId, connectTimeout, readWriteTimeout, throwException)
				End If
			End SyncLock
		End Function
		Public Sub Dispose() Implements IDisposable.Dispose
			Dispose(True)
			GC.SuppressFinalize(Me)
		End Sub
		''' <summary>
		''' Idempotent: the first call sets _sessionIds to Nothing and later calls return at once.
		''' It unregisters Free from every joined session, disposes the client and drops the cache
		''' entry; the disposing flag is not used.
		''' </summary>
		Protected Sub Dispose(disposing As Boolean)
			SyncLock _instances
				If _sessionIds Is Nothing Then Return
				SyncLock _sessionIds
					For Each sessionId In _sessionIds
						RemoveSessionRemovedHandler(sessionId, _free)
					Next
					_sessionIds = Nothing
					Client.Dispose()
				End SyncLock
				_instances.Remove(_key)
			End SyncLock
		End Sub
		Public ReadOnly Property IsDisposed As Boolean
			Get
				Return _sessionIds Is Nothing
			End Get
		End Property
		''' <summary>
		''' Several instances may join one session, so their handlers are combined into one
		''' multicast delegate; empty ids and null handlers are ignored.
		''' </summary>
		Private Shared Sub AddSessionRemovedHandler(sessionId As String, handler As Action(Of String))
			SyncLock _sessionRemovedHandler
				If Not String.IsNullOrEmpty(sessionId) AndAlso handler IsNot Nothing Then
					Dim list As Action(Of String) = Nothing
					If _sessionRemovedHandler.TryGetValue(sessionId, list) Then
						_sessionRemovedHandler(sessionId) = DirectCast([Delegate].Combine(list, handler), Action(Of String))
					Else
						_sessionRemovedHandler.Add(sessionId, handler)
					End If
				End If
			End SyncLock
		End Sub
		''' <summary>
		''' Disposing when the last session leaves is what ends an instance's life; Dispose takes
		''' the same locks again, which Monitor allows on the same thread.
		''' </summary>
		Private Sub Free(sessionId As String)
			SyncLock _instances
				SyncLock _sessionIds
					_sessionIds.Remove(sessionId)
					If _sessionIds.Count = 0 Then
						_instances.Remove(_key)
						Me.Dispose()
					End If
				End SyncLock
			End SyncLock
		End Sub
		''' <summary>
		''' Joins the settings with U+0008 as separator. The password enters the key in Base64 form,
		''' so a changed password gives a separate instance, and an absent timeout contributes an
		''' empty field.
		''' </summary>
		Private Shared Function GetKey(serviceUri As Uri, bucketId As String, credentials As UserPasswordInfo.LoginCredentials, connectTimeout As Integer?, readWriteTimeout As Integer?) As String
			Return String.Join(ChrW(&H8),
			                   serviceUri.AbsoluteUri,
			                   bucketId,
			                   credentials.UserName,
			                   Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(credentials.ConvertPasswordToCharArray())),
			                   If(connectTimeout.HasValue, CStr(connectTimeout.Value), Nothing),
			                   If(readWriteTimeout.HasValue, CStr(readWriteTimeout.Value), Nothing))
		End Function
		''' <summary>
		''' Registers Free only when the session is new to this instance, so repeated GetInstance
		''' calls add no duplicate handlers. A null or empty id joins nothing, and such an instance
		''' is never freed by session removal.
		''' </summary>
		Private Sub JoinSession(sessionId As String)
			If Not String.IsNullOrEmpty(sessionId) Then
				SyncLock _sessionIds
					If _sessionIds.Add(sessionId) Then
						AddSessionRemovedHandler(sessionId, _free)
					End If
				End SyncLock
			End If
		End Sub
		''' <summary>
		''' Takes the handler list out under the lock but runs it outside: Free takes _instances and
		''' Dispose then takes this lock, so running handlers while holding it would reverse that
		''' order.
		''' </summary>
		Private Shared Sub OnSessionRemoved(sessionId As String)
			Dim list As Action(Of String) = Nothing
			Dim invocationList As [Delegate]()
			SyncLock _sessionRemovedHandler
				If Not String.IsNullOrEmpty(sessionId) AndAlso _sessionRemovedHandler.TryGetValue(sessionId, list) Then
					invocationList = list.GetInvocationList()
					_sessionRemovedHandler.Remove(sessionId)
				Else
					Return
				End If
			End SyncLock
			' Handlers run one by one, so an exception from one is swallowed and the rest still
			' run.
			For Each del In invocationList
				list = DirectCast(del, Action(Of String))
				Try
					list.Invoke(sessionId)
				Catch ex As Exception
				End Try
			Next
		End Sub
		''' <summary>
		''' Delegate.Remove drops the last matching occurrence, and the entry is deleted when
		''' nothing is left. From Dispose after OnSessionRemoved already removed the entry, nothing
		''' is found and nothing changes.
		''' </summary>
		Private Shared Sub RemoveSessionRemovedHandler(sessionId As String, handler As Action(Of String))
			Dim list As Action(Of String) = Nothing
			SyncLock _sessionRemovedHandler
				If Not String.IsNullOrEmpty(sessionId) AndAlso handler IsNot Nothing AndAlso _sessionRemovedHandler.TryGetValue(sessionId, list) Then
					handler = DirectCast([Delegate].Remove(list, handler), Action(Of String))
					Dim invocationList = If(handler Is Nothing, Nothing, handler.GetInvocationList())
					If invocationList Is Nothing OrElse invocationList.Length = 0 Then
						_sessionRemovedHandler.Remove(sessionId)
					Else
						_sessionRemovedHandler(sessionId) = handler
					End If
				End If
			End SyncLock
		End Sub
		''' <summary>
		''' Both overloads pass a shared delegate and a tuple of arguments to the awaiter chosen in
		''' the constructor, which performs the blocking wait.
		''' </summary>
		Private Function Wait(task As Task, cancellationTokenSource As CancellationTokenSource, readWriteTimeout As Integer) As Exception
			Return _awaiter.Await(Of (Task, CancellationTokenSource, Integer), Exception)(_fnAwait, (task, cancellationTokenSource, readWriteTimeout))
		End Function
		Private Function Wait(Of T)(task As Task(Of T), cancellationTokenSource As CancellationTokenSource, readWriteTimeout As Integer) As Response(Of T)
			Return _awaiter.Await(Of (Task(Of T), CancellationTokenSource, Integer), Response(Of T))(AwaitHelper(Of T).Await, (task, cancellationTokenSource, readWriteTimeout))
		End Function
		''' <summary>
		''' Holds one delegate per result type T. Returning either task.Result or an exception from
		''' a function typed Response(Of T) relies on Response(Of T) converting from both.
		''' </summary>
		Private Class AwaitHelper(Of T)
			Public Shared ReadOnly [Await] As Func(Of (Task(Of T), CancellationTokenSource, Integer), Response(Of T)) =
				Function(args As (task As Task(Of T), cts As CancellationTokenSource, readWriteTimeout As Integer)) As Response(Of T)

					Dim task = args.task
					Dim cts = args.cts
					Dim readWriteTimeout = args.readWriteTimeout

					Try
						If cts Is Nothing Then
							task.Wait()
						Else
							If Not task.Wait(readWriteTimeout) Then
								cts.Cancel(False)
							End If
						End If
						' A faulted task makes Wait throw, so the Catch returns its exception; a
						' successful task returns its Result; a timed-out one returns its
						' exception or a new TaskCanceledException.
						If task.IsCompleted Then
							Dim exception = task.Exception
							If exception Is Nothing Then
								Return task.Result
							Else
								Return exception
							End If
						Else
							Return If(CType(task.Exception, Exception), New TaskCanceledException())
						End If
					Catch ex As Exception
						Return ex
					End Try
				End Function
		End Class
		''' <summary>
		''' Subscribes once, when the type is first used, so every session removal reaches
		''' OnSessionRemoved.
		''' </summary>
		Shared Sub New()
			AddHandler Lib02.Security.SessionManager.SessionRemoved, AddressOf OnSessionRemoved
		End Sub

	End Class
End Namespace

Namespace Communication.IO

	<HideModuleName>
	Module AWSHelper
		''' <summary>
		''' Add the <paramref name="bucketId"/> to the <paramref name="args"/> and add the <paramref name="objectId"/> to <paramref name="args"/> 
		'''  and, if not <see cref="String.Empty"/> or <c>Nothing</c>, the <paramref name="versionId"/> also.
		''' </summary>
		''' <returns><paramref name="args"/> extended by the given parameters</returns>
		<System.Runtime.CompilerServices.Extension>
		Public Function WithPath(Of T As ObjectVersionArgs(Of T))(args As T, bucketId As String, objectId As String, Optional versionId As String = Nothing) As T
			' Without a versionId the args name no version, which addresses the object's current
			' version.
			args = args.WithBucket(bucketId).WithObject(objectId)
			Return If(String.IsNullOrEmpty(versionId), args, args.WithVersionId(versionId))
		End Function
	End Module
End Namespace
