Imports Lib02.Common.Generic
Imports Lib04.WordPress
Imports WordPressPCL.Models

Namespace Communication.IO
Partial Public Class ResourceProvider

#Region "WordPressResourceProvider"


	''' <summary>
	''' WordPressResourceProvider
	''' </summary>
	''' <remarks></remarks>
	Partial Private Class WordPressResourceProvider
		Inherits ResourceProviderImpl
		Implements IWordPressResourceProvider

#Region "Methods"

#Region "Get..."

#Region "GetMediaItemInfoAsync"

		Public Async Function GetMediaItemInfoAsync() As Task(Of Lib04.WordPress.MediaItemInfo) Implements IWordPressResourceProvider.GetMediaItemInfoAsync
			' Get the media item object referenced by the current private working copy id.
			' Be aware that PWC ids are temporary object ids.
			' Therefore we need to use _detail.OriginalObjectId instead of _detail.ObjectId !!!
			Dim pwcId As String = _detail.OriginalObjectId
			Select Case WordPressEntities.GetEntityTypeFromTelteRiaId(pwcId)
				Case WordPressEntities.enumEntityType.MediaItem
					' A failed or empty lookup leaves mediaItem as Nothing and falls through to
					' Return Nothing.
					Dim mediaItem As WordPressPCL.Models.MediaItem = (Await _wordPressClient.GetMediaAsync(pwcId)).GetSuccess()
					If Not mediaItem Is Nothing Then
						With mediaItem
							' rendered fields
							Return New MediaItemInfo(pwcId, _
													 WordPressClient.GetClientId(mediaItem.Meta),
													 .Title?.Rendered,
													 .Link,
													 .SourceUrl,
													 .MimeType,
													 .Caption?.Rendered,
													 .Description?.Rendered,
													 .Author)
						End With
					End If
			End Select

			' Reached for any id that is not a media item, or when the media item could not be
			' read.
			Return Nothing
		End Function

#End Region ' GetMediaItemInfoAsync


#End Region ' Get...

#Region "Operations"

#Region "Check Out"

#Region "CancelCheckOutAsync"

		Public Async Function CancelCheckOutAsync() As Task(Of ContentStream) Implements IWordPressResourceProvider.CancelCheckOutAsync
			Try
				Dim entityType As WordPressEntities.enumEntityType = WordPressEntities.GetEntityTypeFromTelteRiaId(_detail.OriginalObjectId)
				Select Case entityType
					Case WordPressEntities.enumEntityType.User
						' Cancel check out for a user object.
						Dim cid = GetPrivateWorkingCopyId()
						' First we need to get the state of the pwc.
						Dim pwc As Response(Of Post) = Await GetPWCAsync(True)
						If Not pwc.Failure Is Nothing Then
							' A failure from reading the working copy is returned and no content
							' stream is built.
							Return pwc.Failure
						End If

					Case Else
						' Other entity types have no working copy to handle, so only the checkout
						' flag is reset.
						IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
				End Select

				Return Await CreateContentStreamAsyncTask(entityType, _detail.OriginalObjectId, False)
			Catch ex As Exception
				' Errors are returned as the result rather than thrown, so callers must check the
				' returned stream for a failure.
				Return ex

			End Try

		End Function

#End Region ' CancelCheckOutAsync

#End Region ' Check Out

#Region "Check In"

		' perform changes
		' latest version returned.

		Public Async Function CheckInAsync() As Task(Of ContentStream) Implements IWordPressResourceProvider.CheckInAsync
			Try
				Dim entityType As WordPressEntities.enumEntityType = WordPressEntities.GetEntityTypeFromTelteRiaId(_detail.OriginalObjectId)
				Select Case entityType
					Case WordPressEntities.enumEntityType.User
						' Check-in a user object.
						Dim cid = GetPrivateWorkingCopyId()
						' First see if we have a PWC in WP.
						Dim pwcRespone As Response(Of Post) = Await GetPWCAsync(True)
						If Not pwcRespone.Failure Is Nothing Then
							Return pwcRespone.Failure
						End If
						Dim pwc As Post = pwcRespone.Success

						' Without a working copy nothing is written, but the original's content is
						' still returned.
						If Not pwc Is Nothing Then
							' Compare the state represented by this instance to the state represented by pwc and
							' make changes in case there are some.
							' This means: some meta data fields may have been updated.

							' StatusvaluesDirect. Private = content not exposed.
							'  Default = publicly visible Known issue: WordPress marks a site publically viewable by default, but
							'  doesn’t actually remove any content the user hasn’t explicitly chosen to make public.
							Dim pwcToUpdate As Post = (Await _wordPressClient.GetPostAsync(_detail.OriginalObjectId)).GetSuccess()
							' Record whether the original was missing before it is replaced by a
							' new Post, because this flag later decides between create and update.
							Dim pwcToUpdateWasNothing As Boolean = pwcToUpdate Is Nothing
							If pwcToUpdateWasNothing Then
								' The original object does not exist in WordPress. So create it by cloning all meta data,
								' status, name (title) and content from the pwc.

								' As WordPress users do not provide TelteRiaId and TelteRiaType
								' we need create them and assign them to the meta data stored to WordPress.
								pwcToUpdate = New WordPressPCL.Models.Post()
								WordPressClient.SetTelteRiaId(pwcToUpdate.Meta, _detail.OriginalObjectId)
								pwcToUpdate.Type = WordPressEntities.Post.GetPostTypeString(WordPressEntities.Post.GetPostTypeFromTelteRiaId(_detail.OriginalObjectId))
							End If
							pwcToUpdate.Title = Copy(pwc.Title)

							pwcToUpdate.Content = Copy(pwc.Content)

							pwcToUpdate.Status = pwc.Status

							WordPressClient.SetClientId(pwcToUpdate.Meta, WordPressClient.GetClientId(pwc.Meta))
							WordPressClient.SetTelteRiaType(pwcToUpdate.Meta, WordPressClient.GetTelteRiaType(pwc.Meta))
							' A value CDate cannot convert throws here, and the exception is
							' returned by the Catch before anything is written.
							WordPressClient.SetExpirationDate(pwcToUpdate.Meta, CDate(WordPressClient.GetExpirationDate(pwc.Meta)))
							WordPressClient.SetKeyReferences(pwcToUpdate.Meta, WordPressClient.GetKeyReferences(pwc.Meta))
							WordPressClient.SetDataReferences(pwcToUpdate.Meta, WordPressClient.GetDataReferences(pwc.Meta))

							' A new entry is created under the post type derived from the original
							' id; an existing one is updated in place.
							Dim saveResponse As Response(Of Boolean)
							If pwcToUpdateWasNothing Then
								'  create post
								saveResponse = Await _wordPressClient.CreatePostAsync(WordPressEntities.Post.GetPostTypeFromTelteRiaId(_detail.OriginalObjectId), pwcToUpdate)
							Else
								saveResponse = Await _wordPressClient.UpdatePostAsync(pwcToUpdate)
							End If
							If Not saveResponse.Failure Is Nothing Then
								Return saveResponse.Failure
							End If


						End If
					Case Else
						IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut
				End Select

				' The result always reflects the original object id, never the working copy id.
				Return Await CreateContentStreamAsyncTask(entityType, _detail.OriginalObjectId, False)
			Catch ex As Exception
				' Errors are returned as the result rather than thrown, so callers must check the
				' returned stream for a failure.
				Return ex

			End Try

		End Function


#End Region ' CheckInAsync

#End Region ' Operations

#End Region ' Methods

	End Class

#End Region ' WordPressResourceProvider


End Class
End Namespace
