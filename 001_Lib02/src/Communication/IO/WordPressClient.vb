' Wraps a WordPress REST client so that one shared, JWT-authenticated instance serves each
' combination of server, path, user name and password, and ties how long it lives to application
' sessions. GetInstance caches instances in a shared dictionary and joins the caller's session.
' When the session manager reports a removed session, the DisjoinSession delegates registered for
' it drop that session, and the last session to leave evicts the instance and logs out. The public
' async operations on media, posts, save links and users each wait on the instance semaphore in
' Enter and release it in a Finally block. In between they run core logic that records failures in
' _lastException instead of throwing, and they return either the value or that exception as a
' Response. Shared helpers read and write the telteria values in a media or post Meta dictionary,
' storing reference maps as JSON text.
Imports System.Security.Authentication

Namespace Communication.IO
	''' <summary>
	''' Implements the WordPress Client interface specific to Lib02
	''' </summary>
	Partial Friend Class WordPressClient
		Inherits WordPressPCL.WordPressClient
		Implements IDisposable

		''' <summary>
		''' REST route prefix. GetInstance uses it as the path when none is given, and the post
		''' create, delete and update routes put it in front of the post type string.
		''' </summary>
		Private Const csDefaultPath As String = "wp/v2/"
		''' <summary>
		''' These six constants are the keys under which telteria values are stored in a media or
		''' post Meta dictionary. Each getter and setter below uses exactly one of them.
		''' </summary>
		Private Const csTelteRiaId As String = "telteria_id"
		Private Const csTelteRiaType As String = "telteria_type"
		Private Const csClientId As String = "clientid"
		Private Const csExpirationDate As String = "expirationdate"
		Private Const csKeyReferences As String = "keyreferences"
		Private Const csDataReferences As String = "datareferences"

		Private ReadOnly _defaultPath As String
		Private ReadOnly _key As String
		''' <summary>
		''' Error slot for the current operation. Enter clears it, core methods set it instead of
		''' throwing, and the public wrappers return it in place of the result when it is set.
		''' </summary>
		Private _lastException As Exception
		Private ReadOnly _loginCredentials As UserPasswordInfo.LoginCredentials
		Private ReadOnly _queryPrefixMedia As String
		Private ReadOnly _queryPrefixPost As String
		Private ReadOnly _queryPrefixClientPost As String
		Private ReadOnly _queryPrefixClientFormPost As String
		''' <summary>
		''' Sessions that currently use this instance. A duplicate id is ignored by the HashSet.
		''' Dispose sets the field to Nothing, which is what IsDisposed reports.
		''' </summary>
		Private _sessionIds As HashSet(Of String)
		''' <summary>
		''' Taken by Enter and released in each public wrapper's Finally block. Dispose and
		''' DisjoinSession also hold it while they change _sessionIds and log out.
		''' </summary>
		Private ReadOnly _syncObject As System.Threading.Semaphore
		''' <summary>
		''' Blocking wait delegate that Enter runs on a thread-pool thread, so awaiting callers do
		''' not block their own thread while they wait for the semaphore.
		''' </summary>
		Private ReadOnly _syncObjectWaitOne As Func(Of Boolean)
		Private ReadOnly _wpAdminUri As String
		Private ReadOnly _wpUri As String

		''' <summary>
		''' Cache of live clients keyed by GetKey. Its own lock also guards session membership
		''' changes, and it is always taken before _syncObject.
		''' </summary>
		Private Shared ReadOnly _instances As New Dictionary(Of String, WordPressClient)()
		''' <summary>
		''' Maps a session id to the multicast delegate of every client that joined that session.
		''' The initializer also subscribes OnSessionRemoved once for the whole type.
		''' </summary>
		Private Shared ReadOnly _sessionRemovedHandler As Dictionary(Of String, Action(Of String)) = InitSessionObserver()
		''' <summary>
		''' Typed Nothing values returned by the media and post lookups when the token cannot be
		''' validated or the request throws.
		''' </summary>
		Private Shared ReadOnly vbNullMediaItem As WordPressPCL.Models.MediaItem = Nothing
		Private Shared ReadOnly vbNullPost As WordPressPCL.Models.Post = Nothing
		''' <summary>
		''' Matches from the first "wp-json" to the end of the text, in any letter case.
		''' </summary>
		Private Shared ReadOnly _wpUriRegex As New System.Text.RegularExpressions.Regex("wp-json[\S\s]+", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)

		''' <summary>
		''' Returns the cached client for the same server, path and credentials, or creates and
		''' caches one, and then adds sessionId to it. An empty path falls back to csDefaultPath
		''' before the key is built, so an empty path and "wp/v2/" share one instance.
		''' </summary>
		Public Shared Function GetInstance(server As String, path As String, loginCredentials As UserPasswordInfo.LoginCredentials, sessionId As String) As WordPressClient
			If String.IsNullOrEmpty(path) Then
				path = csDefaultPath
			End If
			Dim key As String = WordPressClient.GetKey(server, path, loginCredentials)
			Dim wpClient As WordPressClient = Nothing
			' Lookup, creation and joining happen under one lock, so two callers with the same key
			' cannot create two instances, and a session cannot join an instance that
			' DisjoinSession is evicting at the same moment.
			SyncLock WordPressClient._instances
				If Not WordPressClient._instances.TryGetValue(key, wpClient) Then
					wpClient = New WordPressClient(server, path, loginCredentials, key)
					WordPressClient._instances(key) = wpClient
				End If
				' Runs for a cached instance too, so every caller's session keeps the shared
				' client alive.
				wpClient.JoinSession(sessionId)
			End SyncLock
			Return wpClient
		End Function

		''' <summary>
		''' Unregisters this instance from all of its sessions, clears _sessionIds and logs out if
		''' it is still the cached entry. The disposing flag is not consulted.
		''' </summary>
		Protected Overridable Overloads Sub Dispose(disposing As Boolean)
			SyncLock WordPressClient._instances
				Try
					Me._syncObject.WaitOne()
					' A second Dispose finds _sessionIds already Nothing and does nothing.
					If Me._sessionIds IsNot Nothing Then
						For Each sessionId As String In Me._sessionIds
							' RemoveSessionRemovedHandler takes the handler dictionary lock while
							' _instances is held. OnSessionRemoved releases that lock before it
							' calls DisjoinSession, so the two locks are never taken in the
							' opposite order.
							WordPressClient.RemoveSessionRemovedHandler(sessionId, AddressOf Me.DisjoinSession)
						Next
						Me._sessionIds = Nothing
						Dim cached As WordPressClient = Nothing
						' The identity check keeps a disposed instance from evicting a newer
						' client that was cached under the same key.
						If WordPressClient._instances.TryGetValue(Me._key, cached) AndAlso cached Is Me Then
							WordPressClient._instances.Remove(Me._key)
							MyBase.Logout()
						End If
					End If
				Finally
					Me._syncObject.Release()
				End Try
			End SyncLock
		End Sub

		Public Overloads Sub Dispose() Implements IDisposable.Dispose
			Me.Dispose(True)
		End Sub

		''' <summary>
		''' Adds handler to the delegate stored for sessionId, or stores it as the first one. An
		''' empty session id or a Nothing handler is ignored.
		''' </summary>
		Private Shared Sub AddSessionRemovedHandler(sessionId As String, handler As Action(Of String))
			Dim actions As Action(Of String) = Nothing
			SyncLock WordPressClient._sessionRemovedHandler
				If Not String.IsNullOrEmpty(sessionId) AndAlso handler IsNot Nothing Then
					If WordPressClient._sessionRemovedHandler.TryGetValue(sessionId, actions) Then
						' Combine appends the handler. For example, two clients that joined
						' session "S" give an entry for "S" whose invocation list holds two
						' DisjoinSession delegates.
						handler = DirectCast([Delegate].Combine(actions, handler), Action(Of String))
					End If
					WordPressClient._sessionRemovedHandler(sessionId) = handler
				End If
			End SyncLock
		End Sub

		''' <summary>
		''' Called from OnSessionRemoved when a session this instance joined ends. It uses the same
		''' lock order as Dispose: _instances first, then the semaphore.
		''' </summary>
		Private Sub DisjoinSession(sessionId As String)
			SyncLock WordPressClient._instances
				Try
					Me._syncObject.WaitOne()
					If Me._sessionIds IsNot Nothing Then
						Me._sessionIds.Remove(sessionId)
						' When the last session leaves, the key is removed from the cache and the
						' client logs out. _sessionIds stays an empty set rather than Nothing, so
						' IsDisposed still reports False.
						If Me._sessionIds.Count = 0 Then
							WordPressClient._instances.Remove(Me._key)
							MyBase.Logout()
						End If
					End If
				Finally
					Me._syncObject.Release()
				End Try
			End SyncLock
		End Sub

		''' <summary>
		''' The key joins server, path, user name and the rebuilt password with ChrW(8) as
		''' separator. Changing any of them, including the password, yields a separate cached
		''' instance.
		''' </summary>
		Private Shared Function GetKey(server As String, path As String, loginCredentials As UserPasswordInfo.LoginCredentials) As String
			Return String.Join(ChrW(8), server, path, loginCredentials.UserName, New String(loginCredentials.ConvertPasswordToCharList().ToArray()))
		End Function

		''' <summary>
		''' Gets the WP internal URL of an object by id and type
		''' </summary>
		Public Function GetLinkUrl(id As Integer, entityType As Lib04.WordPress.WordPressEntities.enumEntityType) As String
			' For example, id 42 gives _wpAdminUri & "upload.php?item=42" for Media, and
			' _wpAdminUri & "post.php?post=42&action=edit" for any other entity type.
			Return If(entityType = Lib04.WordPress.WordPressEntities.enumEntityType.Media, _wpAdminUri & "upload.php?item=" & id.ToString(), _wpAdminUri & "post.php?post=" & id.ToString() & "&action=edit")
		End Function

		Public Function GetLinkUrlPreview(id As Integer) As String
			' For example, id 42 gives _wpUri & "?p=42".
			Return Me._wpUri & "?p=" & id.ToString()
		End Function

		''' <summary>
		''' gets the telteria id for a given metadata object to be used in a media or post object
		''' </summary>
		Public Shared Function GetTelteRiaId(metadata As Object) As String
			' Reads the telteria_id entry, with Nothing as the fallback value.
			Return GetTelteRiaMetadata(Of String)(metadata, csTelteRiaId, Nothing)
		End Function

		''' <summary>
		''' sets the telteria id in the metadata object to be used in a media or post object
		''' </summary>
		Public Shared Sub SetTelteRiaId(ByRef metadata As Object, value As String)
			' An empty or Nothing value is not written, so it never clears an id that is already
			' stored.
			SetTelteRiaMetadata(metadata, csTelteRiaId, value, String.IsNullOrEmpty(value))
		End Sub

		''' <summary>
		''' sets a value by key in the metadata object to be used in a media or post object
		''' </summary>
		Private Shared Sub SetTelteRiaMetadata(Of TResult)(ByRef metadata As Object, key As String, value As TResult, isNullOrEmpty As Boolean)
			' When the caller flags the value as empty, metadata is left exactly as it was and no
			' existing entry is removed.
			If Not isNullOrEmpty Then
				' -- Retrieve the metadata dictionary
				Dim dictionary As IDictionary(Of String, Object) = TryCast(metadata, IDictionary(Of String, Object))

				' Metadata that is not a string-keyed dictionary, Nothing included, is replaced by
				' a new dictionary. Because metadata is ByRef, the caller's Meta property receives
				' it, and any earlier non-dictionary content is discarded.
				If dictionary Is Nothing Then
					dictionary = New Dictionary(Of String, Object)
					metadata = dictionary
				End If

				' Late-bound indexing on the Object variable, which works here because metadata
				' now refers to the dictionary. An existing entry under the key is overwritten.
				metadata(key) = value
			End If
		End Sub

		''' <summary>
		''' gets the telteria type for a given metadata object to be used in a media or post object
		''' </summary>
		Public Shared Function GetTelteRiaType(metadata As Object) As String
			Return GetTelteRiaMetadata(Of String)(metadata, csTelteRiaType, Nothing)
		End Function

		''' <summary>
		''' sets the telteria type in the metadata object to be used in a media or post object
		''' </summary>
		Public Shared Sub SetTelteRiaType(ByRef metadata As Object, value As String)
			SetTelteRiaMetadata(metadata, csTelteRiaType, value, String.IsNullOrEmpty(value))
		End Sub

		''' <summary>
		''' gets the clientId for a given metadata object to be used in a media or post object
		''' </summary>
		Public Shared Function GetClientId(metadata As Object) As String
			Return GetTelteRiaMetadata(Of String)(metadata, csClientId, Nothing)
		End Function

		''' <summary>
		''' sets the clientId in the metadata object to be used in a media or post object
		''' </summary>
		Public Shared Sub SetClientId(ByRef metadata As Object, value As String)
			SetTelteRiaMetadata(metadata, csClientId, value, String.IsNullOrEmpty(value))
		End Sub

		''' <summary>
		''' gets the expiration date for a given metadata object to be used in a media or post object
		''' </summary>
		Public Shared Function GetExpirationDate(metadata As Object) As String
			' The stored DateTime, or DateTime.MinValue when there is none, is turned into text by
			' CStr, so the format follows VB date conversion and the current culture.
			Return CStr(GetTelteRiaMetadata(Of DateTime)(metadata, csExpirationDate, DateTime.MinValue))
		End Function

		''' <summary>
		''' sets the expiration date in the metadata object to be used in a media or post object
		''' </summary>
		Public Shared Sub SetExpirationDate(ByRef metadata As Object, value As DateTime)
			' DateTime.MinValue counts as "no date" and is never written.
			SetTelteRiaMetadata(metadata, csExpirationDate, value, value = DateTime.MinValue)
		End Sub

		''' <summary>
		''' gets a reference of a meta key/value to another object (content, post), stored by key and telteriaId
		''' </summary>
		Public Shared Function GetKeyReferences(metadata As Object) As Dictionary(Of String, String)
			' Nothing is returned when no key references are stored. Otherwise the stored text is
			' parsed as a JSON object of string pairs.
			Dim stringValue As String = GetTelteRiaMetadata(Of String)(metadata, csKeyReferences, Nothing)
			If stringValue Is Nothing Then
				Return Nothing
			End If
			Return Newtonsoft.Json.JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(value:=stringValue)
		End Function

		Public Shared Sub SetKeyReferences(ByRef metadata As Object, value As Dictionary(Of String, String))
			Dim stringValue As String
			' Serialization runs even for Nothing, but the text produced then is not stored
			' because of the condition below. An empty dictionary is stored as "{}".
			stringValue = Newtonsoft.Json.JsonConvert.SerializeObject(value:=value)

			Dim condition = value Is Nothing
			SetTelteRiaMetadata(metadata, csKeyReferences, stringValue, isNullOrEmpty:=condition)
		End Sub

		''' <summary>
		''' gets a reference of a meta key/value to another object (content, post), stored by key and telteria Id
		''' </summary>
		Public Shared Function GetDataReferences(metadata As Object) As Dictionary(Of String, List(Of System.Data.DataSet))
			Dim stringValue As String = GetTelteRiaMetadata(Of String)(metadata, csDataReferences, Nothing)
			If stringValue Is Nothing Then
				Return Nothing
			End If
			' The reference map is kept as one JSON string in Meta and is rebuilt here into lists
			' of DataSet per key through Json.NET.
			Return Newtonsoft.Json.JsonConvert.DeserializeObject(Of Dictionary(Of String, List(Of System.Data.DataSet)))(value:=stringValue)
		End Function

		Public Shared Sub SetDataReferences(ByRef metadata As Object, value As Dictionary(Of String, List(Of System.Data.DataSet)))
			Dim stringValue As String
			stringValue = Newtonsoft.Json.JsonConvert.SerializeObject(value:=value)

			Dim condition = value Is Nothing
			' As with key references, only a Nothing dictionary skips the write. An empty one is
			' still serialized and stored.
			SetTelteRiaMetadata(metadata, csDataReferences, stringValue, isNullOrEmpty:=condition)
		End Sub

		''' <summary>
		''' Initialize the session observer.
		''' </summary>
		''' <remarks>Called once when the type is initialized.
		''' </remarks>
		Private Shared Function InitSessionObserver() As Dictionary(Of String, Action(Of String))
			' Runs during type initialization through the _sessionRemovedHandler field
			' initializer, so the static handler is attached exactly once however many instances
			' exist.
			AddHandler Lib02.Security.SessionManager.SessionRemoved, New Lib02.Security.SessionManager.SessionRemovedEventHandler(AddressOf OnSessionRemoved)
			Return New Dictionary(Of String, Action(Of String))()
		End Function

		''' <summary>
		''' Gets a value indicating whether this instance is disposed.
		''' </summary>
		Public ReadOnly Property IsDisposed() As Boolean
			Get
				' True only after Dispose has cleared the session set.
				Return Me._sessionIds Is Nothing
			End Get
		End Property

		Private Sub JoinSession(sessionId As String)
			' HashSet.Add returns False for a session that was already joined, so each instance
			' registers at most one DisjoinSession delegate per session. An empty session id is
			' neither tracked nor registered.
			If Not String.IsNullOrEmpty(sessionId) AndAlso Me._sessionIds.Add(sessionId) Then
				WordPressClient.AddSessionRemovedHandler(sessionId, AddressOf Me.DisjoinSession)
			End If
		End Sub

		Private Shared Sub OnSessionRemoved(sessionId As String)
			Dim invocations As [Delegate]()
			Dim actions As Action(Of String) = Nothing
			SyncLock WordPressClient._sessionRemovedHandler
				' The invocation list is copied and the entry removed while the lock is held, so
				' handlers added or removed during the callbacks do not affect this round.
				If Not String.IsNullOrEmpty(sessionId) AndAlso WordPressClient._sessionRemovedHandler.TryGetValue(sessionId, actions) Then
					invocations = actions.GetInvocationList()
					WordPressClient._sessionRemovedHandler.Remove(sessionId)
				Else
					Return
				End If
			End SyncLock
			' Handlers run outside the handler lock because DisjoinSession takes the _instances
			' lock and the semaphore. Each handler's exception is swallowed, so one failing client
			' does not stop the others from leaving the session.
			For Each action As Action(Of String) In invocations
				Try
					action.Invoke(sessionId)
				Catch ex As Exception
				End Try
			Next
		End Sub

		Private Shared Sub RemoveSessionRemovedHandler(sessionId As String, handler As Action(Of String))
			Dim actions As Action(Of String) = Nothing
			SyncLock WordPressClient._sessionRemovedHandler
				If Not String.IsNullOrEmpty(sessionId) AndAlso handler IsNot Nothing AndAlso WordPressClient._sessionRemovedHandler.TryGetValue(sessionId, actions) Then
					' Delegate.Remove matches by target and method, so a fresh AddressOf
					' Me.DisjoinSession delegate removes the one that JoinSession registered. It
					' returns Nothing when nothing remains.
					actions = DirectCast([Delegate].Remove(actions, handler), Action(Of String))
					Dim delegates As [Delegate]() = actions?.GetInvocationList()
					' An empty list drops the whole session entry, so the dictionary holds no keys
					' without handlers.
					If delegates Is Nothing OrElse delegates.Length = 0 Then
						WordPressClient._sessionRemovedHandler.Remove(sessionId)
					Else
						WordPressClient._sessionRemovedHandler(sessionId) = actions
					End If
				End If
			End SyncLock
		End Sub

		''' <summary>
		''' username used to login to wordpress
		''' </summary>
		Public ReadOnly Property UserName() As String
			Get
				Return Me._loginCredentials.UserName
			End Get
		End Property

		''' <summary>
		''' Every public operation follows this pattern: Enter, run the core method, then return the
		''' result, or the recorded exception when one was set. Both are converted to the Response
		''' type.
		''' </summary>
		Public Async Function CreateMediaAsync(newMedia As WordPressPCL.Models.MediaItem, fileStream As System.IO.Stream, fileName As String) As Task(Of Lib02.Common.Generic.Response(Of Boolean))
			Try
				Await Me.Enter()
				Dim result As Boolean = Await Me.CreateMediaCoreAsync(newMedia, fileStream, fileName)
				If Me._lastException Is Nothing Then
					Return result
				End If
				Return Me._lastException
			Finally
				' Released even when the core method throws, so a failed call does not leave the
				' semaphore held.
				Me._syncObject.Release()
			End Try
		End Function

		Private Async Function CreateMediaCoreAsync(newMedia As WordPressPCL.Models.MediaItem, fileStream As System.IO.Stream, fileName As String) As Task(Of Boolean)
			' A token that cannot be validated or renewed makes the method return False, and
			' IsValidJWToken records an AuthenticationException.
			If Await Me.IsValidJWToken() Then
				Try
					' Two requests are needed: the upload creates the item from the file, and the
					' update then copies caption, description, meta and title onto it. When the
					' update fails, the uploaded item remains on the server and the method returns
					' False with the exception.
					Dim createdMedia As WordPressPCL.Models.MediaItem = Await Me.Media.Create(fileStream, fileName)

					With createdMedia
						.Caption = newMedia.Caption
						.Description = newMedia.Description
						.Meta = newMedia.Meta
						.Title = newMedia.Title
					End With

					Await Me.Media.Update(createdMedia)

					Return True
				Catch innerException As Exception
					Me._lastException = innerException
				End Try
			End If

			Return False
		End Function

		Public Async Function DeleteMediaAsync(telteriaId As String) As Task(Of Lib02.Common.Generic.Response(Of Boolean))
			Try
				Await Me.Enter()
				Dim result As Boolean = Await Me.DeleteMediaCoreAsync(telteriaId)
				If Me._lastException Is Nothing Then
					Return result
				End If
				Return Me._lastException
			Finally
				Me._syncObject.Release()
			End Try
		End Function

		Private Async Function DeleteMediaCoreAsync(telteriaId As String) As Task(Of Boolean)
			' The telteria id is first resolved to the WordPress item so that its numeric Id can
			' be used. A missing item has already recorded FileNotFoundException, and no delete
			' request is sent.
			Dim mediaItem As WordPressPCL.Models.MediaItem = Await Me.GetMediaCoreAsync(telteriaId)
			Dim isValid As Boolean = mediaItem IsNot Nothing

			If isValid AndAlso (Await Me.IsValidJWToken()) Then
				Try
					' The Boolean that Media.Delete returns is passed through as the result.
					Return Await Me.Media.Delete(mediaItem.Id)
				Catch innerException As Exception
					Me._lastException = innerException
				End Try
			End If

			Return False
		End Function

		Public Async Function DownloadMediaAsync(telteriaId As String) As Task(Of Lib02.Common.Generic.Response(Of System.IO.MemoryStream))
			Try
				Await Me.Enter()
				Dim mediaItem As WordPressPCL.Models.MediaItem = Await Me.GetMediaCoreAsync(telteriaId)

				' Covers both a missing item and a token or request failure in the lookup. In
				' either case no download is attempted.
				If Me._lastException IsNot Nothing Then
					Return Me._lastException
				End If

				Dim result As System.IO.MemoryStream
				Using webClient As New System.Net.WebClient()
					' The whole file is loaded into memory from the item's SourceUrl. Only the
					' WebClient is disposed; the returned stream passes to the caller, starting at
					' position 0.
					Dim sourceStream As New System.IO.MemoryStream(Await webClient.DownloadDataTaskAsync(mediaItem.SourceUrl))
					sourceStream.Position = 0
					result = sourceStream
				End Using

				Return result
			Catch innerException As Exception
				' Download errors are not written to _lastException. They are returned directly as
				' the Response.
				Return innerException
			Finally
				Me._syncObject.Release()
			End Try
		End Function

		Public Async Function GetMediaAsync(telteriaId As String) As Task(Of Lib02.Common.Generic.Response(Of WordPressPCL.Models.MediaItem))
			Try
				Await Me.Enter()
				Dim result As WordPressPCL.Models.MediaItem = Await Me.GetMediaCoreAsync(telteriaId)
				If Me._lastException Is Nothing Then
					Return result
				End If
				Return Me._lastException
			Finally
				Me._syncObject.Release()
			End Try
		End Function

		Private Async Function GetMediaCoreAsync(telteriaId As String) As Task(Of WordPressPCL.Models.MediaItem)
			' The telteria id is appended as it is, without URL encoding, to the media query
			' prefix.
			Dim queryString As String = Me._queryPrefixMedia & telteriaId

			If Await Me.IsValidJWToken() Then
				Try
					' The query returns a list. The first match is taken, and an empty list gives
					' Nothing.
					Dim result As WordPressPCL.Models.MediaItem = (Await Me.CustomRequest.Get(Of IEnumerable(Of WordPressPCL.Models.MediaItem))(queryString)).FirstOrDefault() ' -- should return only one item or null

					If result Is Nothing Then
						' A missing item is reported as FileNotFoundException carrying the telteria
						' id. Delete, update and download surface this same exception.
						Me._lastException = New System.IO.FileNotFoundException("Object not found: " & telteriaId, telteriaId)
					End If

					Return result
				Catch innerException As Exception
					Me._lastException = innerException
				End Try
			End If

			Return vbNullMediaItem
		End Function

		Public Async Function UpdateMediaAsync(modifiedMedia As WordPressPCL.Models.MediaItem) As Task(Of Lib02.Common.Generic.Response(Of Boolean))
			Try
				Await Me.Enter()
				Dim result As Boolean = Await Me.UpdateMediaCoreAsync(modifiedMedia)
				If Me._lastException Is Nothing Then
					Return result
				End If
				Return Me._lastException
			Finally
				Me._syncObject.Release()
			End Try
		End Function

		Private Async Function UpdateMediaCoreAsync(modifiedMedia As WordPressPCL.Models.MediaItem) As Task(Of Boolean)
			Dim telteriaId As String = WordPressClient.GetTelteRiaId(modifiedMedia.Meta)
			' The item must be found by the telteria id in its own meta before updating. An item
			' that cannot be found yields the not-found exception and no request is sent.
			Dim isValid As Boolean = (Await Me.GetMediaCoreAsync(telteriaId)) IsNot Nothing

			If isValid AndAlso (Await Me.IsValidJWToken()) Then
				Try
					' The update is sent for modifiedMedia's own Id. The lookup above only
					' confirms that an item with this telteria id exists.
					Await Me.Media.Update(modifiedMedia)
					Return True
				Catch innerException As Exception
					Me._lastException = innerException
				End Try
			End If

			Return False
		End Function

		Public Async Function CreatePostAsync(postType As Lib04.WordPress.WordPressEntities.enumPostType, newPost As WordPressPCL.Models.Post) As Task(Of Lib02.Common.Generic.Response(Of Boolean))
			Try
				Await Me.Enter()
				Dim result As Boolean = Await Me.CreatePostCoreAsync(postType, newPost)
				If Me._lastException Is Nothing Then
					Return result
				End If
				Return Me._lastException
			Finally
				Me._syncObject.Release()
			End Try
		End Function

		Private Async Function CreatePostCoreAsync(postType As Lib04.WordPress.WordPressEntities.enumPostType, newPost As WordPressPCL.Models.Post) As Task(Of Boolean)
			If Await Me.IsValidJWToken() Then
				Try
					' The route is csDefaultPath followed by the post type string. The created
					' post returned by the server is discarded, and only True is reported.
					Await Me.CustomRequest.Create(Of WordPressPCL.Models.Post, WordPressPCL.Models.Post)(WordPressClient.csDefaultPath & Lib04.WordPress.WordPressEntities.Post.GetPostTypeString(postType), newPost)

					Return True
				Catch innerException As Exception
					Me._lastException = innerException
				End Try
			End If

			Return False
		End Function

		Public Async Function DeletePostAsync(telteriaId As String) As Task(Of Lib02.Common.Generic.Response(Of Boolean))
			Try
				Await Me.Enter()
				Dim result As Boolean = Await Me.DeletePostCoreAsync(telteriaId)
				If Me._lastException Is Nothing Then
					Return result
				End If
				Return Me._lastException
			Finally
				Me._syncObject.Release()
			End Try
		End Function

		Private Async Function DeletePostCoreAsync(telteriaId As String) As Task(Of Boolean)
			Dim existingPost As WordPressPCL.Models.Post = Await Me.GetPostCoreAsync(telteriaId)
			Dim postType As Lib04.WordPress.WordPressEntities.enumPostType = Lib04.WordPress.WordPressEntities.Post.GetPostTypeFromTelteRiaId(telteriaId)
			Dim isValid As Boolean = existingPost IsNot Nothing

			If isValid AndAlso (Await Me.IsValidJWToken()) Then
				Try
					' The route combines the post type derived from the telteria id with the
					' WordPress id. For example, Post with id 17 becomes csDefaultPath &
					' GetPostTypeString(Post) & "/17".
					Return Await Me.CustomRequest.Delete(WordPressClient.csDefaultPath & Lib04.WordPress.WordPressEntities.Post.GetPostTypeString(postType) & "/" & existingPost.Id)
				Catch innerException As Exception
					Me._lastException = innerException
				End Try
			End If

			Return False
		End Function

		Public Async Function GetPostAsync(telteriaId As String) As Task(Of Lib02.Common.Generic.Response(Of WordPressPCL.Models.Post))
			Try
				Await Me.Enter()
				Dim result As WordPressPCL.Models.Post = Await Me.GetPostCoreAsync(telteriaId)
				If Me._lastException Is Nothing Then
					Return result
				End If
				Return Me._lastException
			Finally
				Me._syncObject.Release()
			End Try
		End Function

		Private Async Function GetPostCoreAsync(telteriaId As String) As Task(Of WordPressPCL.Models.Post)
			Dim queryString As String = Nothing

			' The post type derived from the telteria id chooses which query prefix is used, so
			' each type is searched in its own collection.
			Dim postType As Lib04.WordPress.WordPressEntities.enumPostType = Lib04.WordPress.WordPressEntities.Post.GetPostTypeFromTelteRiaId(telteriaId)

			Select Case postType
				Case Lib04.WordPress.WordPressEntities.enumPostType.Post
					queryString = Me._queryPrefixPost & telteriaId
				Case Lib04.WordPress.WordPressEntities.enumPostType.ClientPost
					queryString = Me._queryPrefixClientPost & telteriaId
				Case Lib04.WordPress.WordPressEntities.enumPostType.ClientFormPost
					queryString = Me._queryPrefixClientFormPost & telteriaId
			End Select

			If Await Me.IsValidJWToken() Then
				Try
					' As for media, the first match of the returned list is taken, and an empty
					' list records FileNotFoundException.
					Dim result As WordPressPCL.Models.Post = (Await Me.CustomRequest.Get(Of IEnumerable(Of WordPressPCL.Models.Post))(queryString)).FirstOrDefault() ' -- should return only one item or null

					If result Is Nothing Then
						Me._lastException = New System.IO.FileNotFoundException("Object not found: " & telteriaId, telteriaId)
					End If

					Return result
				Catch innerException As Exception
					Me._lastException = innerException
				End Try
			End If

			Return vbNullPost
		End Function

		Public Async Function UpdatePostAsync(modifiedPost As WordPressPCL.Models.Post) As Task(Of Lib02.Common.Generic.Response(Of Boolean))
			Try
				Await Me.Enter()
				Dim result As Boolean = Await Me.UpdatePostCoreAsync(modifiedPost)
				If Me._lastException Is Nothing Then
					Return result
				End If
				Return Me._lastException
			Finally
				Me._syncObject.Release()
			End Try
		End Function

		Private Async Function UpdatePostCoreAsync(modifiedPost As WordPressPCL.Models.Post) As Task(Of Boolean)
			Dim telteriaId As String = WordPressClient.GetTelteRiaId(modifiedPost.Meta)
			Dim postType As Lib04.WordPress.WordPressEntities.enumPostType = Lib04.WordPress.WordPressEntities.Post.GetPostTypeFromTelteRiaId(telteriaId)
			Dim isValid As Boolean = (Await Me.GetPostCoreAsync(telteriaId)) IsNot Nothing

			If isValid AndAlso (Await Me.IsValidJWToken()) Then
				Try
					' The route takes the post type from the telteria id in Meta and the Id from
					' modifiedPost. For example, a ClientPost with Id 17 is sent to csDefaultPath
					' & GetPostTypeString(ClientPost) & "/17".
					Await Me.CustomRequest.Update(Of WordPressPCL.Models.Post, WordPressPCL.Models.Post)(WordPressClient.csDefaultPath & Lib04.WordPress.WordPressEntities.Post.GetPostTypeString(postType) & "/" & modifiedPost.Id, modifiedPost)
					Return True
				Catch innerException As Exception
					Me._lastException = innerException
				End Try
			End If

			Return False
		End Function

		Public Async Function GetSaveLinkAsync(firm As String, clientId As String, telteriaId As String, expiryHours As Integer) As Task(Of Lib02.Common.Generic.Response(Of String))
			Try
				Await Me.Enter()
				Dim result As String = Await Me.GetSaveLinkCoreAsync(firm, clientId, telteriaId, expiryHours)
				If Me._lastException Is Nothing Then
					Return result
				End If
				Return Me._lastException
			Finally
				Me._syncObject.Release()
			End Try
		End Function

		''' <summary>
		''' Asks a custom endpoint under WordPressUri for a save link. The current token from
		''' GetToken is used as it is, without the check or renewal done by IsValidJWToken.
		''' </summary>
		Private Async Function GetSaveLinkCoreAsync(firm As String, clientId As String, telteriaId As String, expiryHours As Integer) As Task(Of String)
			Dim result As String = ""
			Dim httpClient As New System.Net.Http.HttpClient

			Try
				httpClient.DefaultRequestHeaders.Add("Authorization", "Bearer " & Me.GetToken())
				' Firm, client id and telteria id are URL-encoded, and expiryHours is added as a
				' number.
				result = Await httpClient.GetStringAsync(Me.WordPressUri & "links/telteria_publish_savelink?Firm=" & System.Net.WebUtility.UrlEncode(firm) & "&AdrsId=" & System.Net.WebUtility.UrlEncode(clientId) & "&TelteRiaId=" & System.Net.WebUtility.UrlEncode(telteriaId) & "&ExpiryHours=" & expiryHours)

				If Not String.IsNullOrEmpty(result) Then
					' The reply is parsed as untyped JSON and read late-bound. With at least two
					' elements and a first value of "Ok", the last value becomes the link. A
					' shorter reply leaves the raw response text as the result.
					Dim arr = Newtonsoft.Json.JsonConvert.DeserializeObject(result)
					If arr IsNot Nothing AndAlso arr.count > 1 Then
						If arr.first.Value = "Ok" Then
							result = arr.last.Value
						Else
							' For a non-Ok reply, the last value becomes the recorded exception. A
							' string or JValue supplies the message, an Exception is used
							' directly, and the result is set to Nothing.
							If arr.last.Value IsNot Nothing Then
								If TypeOf arr.last.Value Is String Then
									Me._lastException = New Exception(arr.last.Value)
								ElseIf TypeOf arr.last.Value Is Newtonsoft.Json.Linq.JValue Then
									Me._lastException = New Exception(arr.last.Value.ToString)
								ElseIf TypeOf arr.last.Value Is Exception Then
									Me._lastException = CType(arr.last.Value, Exception)
								End If
							End If
							result = Nothing
						End If
					End If
				End If
			Catch ex As Exception
				Me._lastException = ex
			Finally
				httpClient.Dispose()
			End Try

			Return result
		End Function

		Public Async Function DeleteSaveLinkAsync(saveLinkId As String) As Task(Of Lib02.Common.Generic.Response(Of Boolean))
			Try
				Await Me.Enter()
				Dim result As Boolean = Await Me.DeleteSaveLinkCoreAsync(saveLinkId)
				If Me._lastException Is Nothing Then
					Return result
				End If
				Return Me._lastException
			Finally
				Me._syncObject.Release()
			End Try
		End Function

		''' <summary>
		''' Uses the same endpoint with Delete=true. The result is True only for a reply of at least
		''' two elements whose first value is "Ok".
		''' </summary>
		Private Async Function DeleteSaveLinkCoreAsync(saveLinkId As String) As Task(Of Boolean)
			Dim result As Boolean = False
			Dim httpClient As New System.Net.Http.HttpClient

			Try
				httpClient.DefaultRequestHeaders.Add("Authorization", "Bearer " & Me.GetToken())
				Dim response As String = Await httpClient.GetStringAsync(Me.WordPressUri & "links/telteria_publish_savelink?Delete=true&SaveLinkId=" & System.Net.WebUtility.UrlEncode(saveLinkId))
				If Not String.IsNullOrEmpty(response) Then
					Dim arr = Newtonsoft.Json.JsonConvert.DeserializeObject(response)
					If arr IsNot Nothing AndAlso arr.count > 1 Then
						If arr.first.Value = "Ok" Then
							result = True
						Else
							' Any other status records the last value as the exception message. A
							' reply with fewer than two elements gives False without an exception.
							Me._lastException = New Exception(Convert.ToString(arr.last.Value))
							result = False
						End If
					End If
				End If
			Catch ex As Exception
				Me._lastException = ex
			Finally
				httpClient.Dispose()
			End Try

			Return result
		End Function

		Public Async Function GetCurrentUserAsync() As Task(Of Lib02.Common.Generic.Response(Of WordPressPCL.Models.User))
			Try
				Await Me.Enter()
				Dim result As WordPressPCL.Models.User = Await Me.GetUserCurrentCoreAsync()
				If Me._lastException Is Nothing Then
					Return result
				End If
				Return Me._lastException
			Finally
				Me._syncObject.Release()
			End Try
		End Function

		Private Async Function GetUserCurrentCoreAsync() As Task(Of WordPressPCL.Models.User)
			Try
				' When the token cannot be renewed, Nothing is returned and IsValidJWToken has
				' already recorded the AuthenticationException.
				If Await Me.IsValidJWToken() Then
					Return Await Me.Users.GetCurrentUser()
				End If
			Catch innerException As Exception
				Me._lastException = innerException
			End Try

			Return Nothing
		End Function

		Public Async Function GetUserByIdAsync(userId As Object) As Task(Of Lib02.Common.Generic.Response(Of WordPressPCL.Models.User))
			Try
				Await Me.Enter()
				Dim result As WordPressPCL.Models.User = Await Me.GetUserByIdCoreAsync(userId)
				If Me._lastException Is Nothing Then
					Return result
				End If
				Return Me._lastException
			Finally
				Me._syncObject.Release()
			End Try
		End Function

		Private Async Function GetUserByIdCoreAsync(userId As Object) As Task(Of WordPressPCL.Models.User)
			Try
				If Await Me.IsValidJWToken() Then
					Return Await Me.Users.GetByID(userId, False, True)
				End If
			Catch innerException As Exception
				Me._lastException = innerException
			End Try

			Return Nothing
		End Function

		Private Async Function Enter() As Task
			' The result of the wait delegate is ignored. Clearing _lastException only after the
			' semaphore is held keeps the previous holder's error from being wiped while that call
			' still needs it.
			Await Task.Run(Me._syncObjectWaitOne)
			Me._lastException = Nothing
		End Function

		Private Async Function IsValidJWToken() As Task(Of Boolean)
			Dim isValid As Boolean = Await MyBase.IsValidJWToken()

			' One renewal is attempted with the stored credentials before the call is treated as
			' unauthenticated.
			If isValid OrElse (Await Me.ReconnectAsync()) Then
				Return True
			End If

			' Recorded so that the public wrapper returns this exception instead of the core
			' method's False or Nothing result.
			Me._lastException = New AuthenticationException("Authentication failed.")
			Return False
		End Function

		Private Function Reconnect() As Boolean
			' Synchronous form of ReconnectAsync. It runs on a thread-pool thread and blocks for
			' the result, so a failure arrives wrapped in AggregateException.
			Return Task.Run(Async Function() Await Me.ReconnectAsync()).Result
		End Function

		Private Async Function ReconnectAsync() As Task(Of Boolean)
			MyBase.AuthMethod = WordPressPCL.Models.AuthMethod.JWT
			' Switches to JWT authentication and requests a new token, rebuilding the password
			' from its character list. Validity is then checked again, so a token request that
			' does not succeed gives False.
			Await MyBase.RequestJWToken(Me._loginCredentials.UserName, New String(Me._loginCredentials.ConvertPasswordToCharList().ToArray()))

			Return Await MyBase.IsValidJWToken()
		End Function

	End Class
End Namespace
