' Checks out a WordPress-backed resource by making sure a private working copy exists for it, and
' creates new documents from WordPress entities. The sync wrapper blocks on the async path, and
' the Boolean form collapses its qualified response. The async path branches on the entity type
' read from the original object id. It ends by recording the application type in
' IsPrivateWorkingCopy whenever the outcome is a success.
Imports Lib02.Common
Imports Lib02.Common.Generic
Imports Lib04.WordPress
Imports WordPressPCL.Models

Namespace Communication.IO
Partial Public Class ResourceProvider

    Partial Private Class WordPressResourceProvider
        Inherits ResourceProviderImpl
        Implements IWordPressResourceProvider

#Region "State related Functions and Subroutines"

        ''' <summary>
        ''' Reduces the qualified response to a plain Boolean via GetSuccess(False), dropping any
        ''' failure detail.
        ''' </summary>
        Public Async Function CheckOutAsync() As Task(Of Boolean) Implements IWordPressResourceProvider.CheckOutAsync
            Return (Await QualifiedCheckOutAsync()).GetSuccess(False)
        End Function

        ''' <summary>
        ''' An already checked-out resource answers True without contacting WordPress. A zero
        ''' _applicationType answers False with no remote work.
        ''' </summary>
        Public Overrides Function QualifiedCheckOut() As Response(Of Boolean)
            If IsCheckedOut Then
                Return True
            ElseIf _applicationType <> 0 Then
                ' Runs the async path on the thread pool and blocks on Result, so its awaits do
                ' not need to resume on the calling thread's context.
                Return Task.Run(Async Function() Await Me.QualifiedCheckOutAsync()).Result
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Boolean values, failures and exceptions are all assigned straight to creationResult,
        ''' relying on Response(Of Boolean) accepting each of them.
        ''' </summary>
        Public Async Function QualifiedCheckOutAsync() As Task(Of Response(Of Boolean)) Implements IWordPressResourceProvider.QualifiedCheckOutAsync
            Dim creationResult As Response(Of Boolean) = Nothing
            Try
                ' The entity kind is decided from the original object id alone, before any remote
                ' call.
                Select Case WordPressEntities.GetEntityTypeFromTelteRiaId(_detail.OriginalObjectId)
                    Case WordPressEntities.enumEntityType.MediaItem
                        Dim getMediaItemResponse As Response(Of MediaItem) = Await _wordPressClient.GetMediaAsync(_detail.OriginalObjectId)

                        ' Media items get no copy; the checkout succeeds as soon as the item can
                        ' be fetched.
                        If getMediaItemResponse.Failure IsNot Nothing Then
                            creationResult = getMediaItemResponse.Failure
                        Else
                            creationResult = True
                        End If
                        getMediaItemResponse = Nothing
                    Case WordPressEntities.enumEntityType.Post
                        Dim getPostResponse As Response(Of Post) = Await _wordPressClient.GetPostAsync(_detail.OriginalObjectId)
                        If getPostResponse.Failure IsNot Nothing Then
                            creationResult = getPostResponse.Failure
                        Else
                            Dim originalPost As Post = getPostResponse.Success

                            ' Passing False asks for an existing working copy. Finding one counts
                            ' as success, so repeating a checkout does not create a second copy.
                            Dim getPrivateWorkingCopyResponse As Response(Of Post) = Await GetPWCAsync(False)
                            If getPrivateWorkingCopyResponse.Failure IsNot Nothing Then
                                creationResult = getPrivateWorkingCopyResponse.Failure
                            Else
                                Dim pwCopy As Post = getPrivateWorkingCopyResponse.Success

                                If pwCopy Is Nothing Then
                                    ' The copy's post type is derived from the working-copy id,
                                    ' not from the original post.
                                    pwCopy = New Post With {
                                        .Content = Copy(originalPost.Content),
                                        .Status = originalPost.Status,
                                        .Title = Copy(originalPost.Title),
                                        .Type = WordPressEntities.Post.GetPostTypeString(WordPressEntities.Post.GetPostTypeFromTelteRiaId(GetPrivateWorkingCopyId()))
                                    }

                                    ' The copy gets its own id, while client id, type, expiration
                                    ' and references are carried over from the original's
                                    ' metadata.
                                    WordPressClient.SetTelteRiaId(pwCopy.Meta, GetPrivateWorkingCopyId())
                                    WordPressClient.SetClientId(pwCopy.Meta, WordPressClient.GetClientId(originalPost.Meta))
                                    WordPressClient.SetTelteRiaType(pwCopy.Meta, WordPressClient.GetTelteRiaType(originalPost.Meta))
                                    ' CDate throws if the stored expiration cannot be converted.
                                    ' The Catch below then turns that into the returned failure.
                                    WordPressClient.SetExpirationDate(pwCopy.Meta, CDate(WordPressClient.GetExpirationDate(originalPost.Meta)))
                                    WordPressClient.SetKeyReferences(pwCopy.Meta, WordPressClient.GetKeyReferences(originalPost.Meta))
                                    WordPressClient.SetDataReferences(pwCopy.Meta, WordPressClient.GetDataReferences(originalPost.Meta))

                                    ' The create call's response becomes the checkout result, so a
                                    ' failed creation leaves IsPrivateWorkingCopy unchanged.
                                    creationResult = Await _wordPressClient.CreatePostAsync(WordPressEntities.Post.GetPostTypeFromTelteRiaId(GetPrivateWorkingCopyId()), pwCopy)
                                Else
                                    creationResult = True
                                End If
                            End If
                            getPrivateWorkingCopyResponse = Nothing
                        End If
                        getPostResponse = Nothing
                    Case Else
                        ' Any other entity type is reported as a failure rather than thrown.
                        creationResult = New ContentStream.ContentStreamException("Unknown entity type. Supported entity types: post, mediaItem.")
                End Select

            Catch ex As Exception
                creationResult = ex
            Finally
                ' Runs on every path, including caught exceptions, but only a successful result
                ' marks this provider as a working copy.
                If creationResult IsNot Nothing AndAlso creationResult.GetSuccess(False) Then Me.IsPrivateWorkingCopy = _applicationType
            End Try

            Return creationResult
        End Function

#End Region

#Region "Create Document related Functions and Subroutines"

        Public Async Function CreateDocumentAsync(ByVal entity As WordPressEntities) As Task(Of ContentStream) Implements IWordPressResourceProvider.CreateDocumentAsync
            ' A Nothing entity is replaced by a draft Letter post with placeholder title and
            ' content and Date.MinValue.
            Return Await CreateDocumentCoreAsync(If(entity, New WordPressEntities.Post(WordPressEntities.enumPostType.Letter, "Letter", "NewTitle", "NewContent", WordPressEntities.enumStatus.Draft, Date.MinValue, Nothing, Nothing)))
        End Function

#End Region

    End Class
End Class
End Namespace
