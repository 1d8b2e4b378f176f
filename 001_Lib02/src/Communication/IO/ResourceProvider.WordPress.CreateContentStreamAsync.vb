' Turns WordPress posts and media items into single-chunk ContentStream results, and passes
' save-link requests straight through to the shared _wordPressClient. Each
' CreateContentStreamAsync overload awaits a fetch task from its caller and maps the result into a
' WordPressEntities object. It then looks up the author to fill the creator and date fields, and
' serializes the entity with the caller's stream factory. Both overloads read the enclosing
' provider's _wordPressClient and _detail fields. Each disposes its entity in a Finally block once
' the returned ContentStream has been built.
Option Strict On
Option Explicit On

Imports System.IO
Imports Lib02.Common.Generic
Imports Lib04.WordPress

Namespace Communication.IO

    Partial Public Class ResourceProvider : Implements IResourceProvider

        Partial Private Class WordPressResourceProvider : Inherits ResourceProviderImpl : Implements IWordPressResourceProvider

            ''' <summary>
            ''' Adds the firm from _detail to the caller's arguments and returns the client's
            ''' Response unchanged.
            ''' </summary>
            Public Async Function GetSaveLinkAsync(clientId As String, telteriaId As String, expiryHours As Integer) As Task(Of Response(Of String)) Implements IWordPressResourceProvider.GetSaveLinkAsync
                Return Await _wordPressClient.GetSaveLinkAsync(_detail.Firm, clientId, telteriaId, expiryHours)
            End Function

            ''' <summary>
            ''' Forwards the id to the client with no local check.
            ''' </summary>
            Public Async Function DeleteSaveLinkAsync(savelinkId As String) As Task(Of Response(Of Boolean)) Implements IWordPressResourceProvider.DeleteSaveLinkAsync
                Return Await _wordPressClient.DeleteSaveLinkAsync(savelinkId)
            End Function


            ''' <summary>
            ''' getPost is a Task, so the fetch may already be running when it is passed in. When
            ''' appendContent is False, the result still carries author and date metadata but its
            ''' Content is Nothing.
            ''' </summary>
            Private Async Function CreateContentStreamAsync(Of TStream As Stream)(streamFactory As Func(Of TStream), getPost As Task(Of Response(Of WordPressPCL.Models.Post)), appendContent As Boolean) As Task(Of ContentStream)

                ' Nothing is the fallback given to GetSuccess, so resPost is Nothing whenever that
                ' fallback is used, and every later step then skips the post.
                Dim resPost = (Await getPost).GetSuccess(Nothing)

                Dim post As WordPressEntities.Post = Nothing
                If appendContent AndAlso resPost IsNot Nothing Then
                    ' Title prefers Rendered over Raw, while content prefers Raw over Rendered.
                    ' The entity's date argument is always DateTime.MinValue; the real dates go
                    ' only into the ContentStream.
                    post = New WordPressEntities.Post(WordPressClient.GetTelteRiaId(resPost.Meta), WordPressClient.GetClientId(resPost.Meta),
                                                      WordPressClient.GetTelteRiaType(resPost.Meta),
                                                      If(resPost.Title.Rendered, resPost.Title.Raw),
                                                      If(resPost.Content.Raw, resPost.Content.Rendered), CType(resPost.Status, WordPressEntities.enumStatus),
                                                      DateTime.MinValue, Nothing, Nothing)
                End If

                Try
                    ' The author lookup happens only when a post was obtained; otherwise resUser
                    ' stays Nothing and the ?. below keeps user Nothing.
                    Dim resUser = If(resPost IsNot Nothing, (Await _wordPressClient.GetUserByIdAsync(resPost.Author)), Nothing)
                    Dim user = resUser?.GetSuccess(Nothing)

                    Dim createdBy As String
                    Dim createdDate As DateTime
                    Dim lastChangeDate As DateTime
                    ' The post's dates are copied only when the author resolves. With no user,
                    ' CreationDate and LastModificationDate keep the Date default
                    ' (DateTime.MinValue), even though resPost may hold real dates.
                    If user Is Nothing Then
                        createdBy = Nothing
                    Else
                        createdBy = user.UserName
                        createdDate = resPost.DateGmt
                        lastChangeDate = resPost.ModifiedGmt
                    End If

                    ' The whole item is reported as one chunk at offset 0, and StreamLength -1
                    ' gives no length. The "N" format yields a 32-digit GUID with no hyphens, new
                    ' on every call.
                    Return New ContentStream With
                            {
                                .ChunkOffset = 0,
                                .ChunkPosition = PatConstants.enumChunkPosition.Only,
                                .Content = If(post Is Nothing, Nothing, post.Serialize(streamFactory)),
                                .CreatedBy = createdBy,
                                .CreationDate = createdDate,
                                .Detail = _detail,
                                .LastModificationDate = lastChangeDate,
                                .StreamLength = -1L,
                                .TransferTicket = Guid.NewGuid.ToString("N")
                                }
                Finally
                    ' Runs after Serialize has produced Content. The ?. covers the case where no
                    ' entity was built, because appendContent was False or there was no post.
                    post?.Dispose()
                End Try
            End Function

            ''' <summary>
            ''' Unlike the post overload, content inclusion depends on whether downloadMedia is
            ''' Nothing rather than on a flag.
            ''' </summary>
            Private Async Function CreateContentStreamAsync(Of TStream As Stream)(
                streamFactory As Func(Of TStream),
                getMedia As Task(Of Response(Of WordPressPCL.Models.MediaItem)),
                downloadMedia As Task(Of Response(Of MemoryStream))) As Task(Of ContentStream)

                Dim resMedia = Await getMedia
                Dim media = resMedia.GetSuccess(Nothing)

                ' downloadMedia is awaited only when it and media both exist. If the download is
                ' unsuccessful, its GetSuccess fallback of Nothing goes into the entity instead of
                ' a stream.
                Dim entityMedia = If(downloadMedia Is Nothing OrElse media Is Nothing _
                                     , Nothing _
                                     , New WordPressEntities.MediaItem(
                                                                        WordPressClient.GetTelteRiaId(media.Meta),
                                                                        WordPressClient.GetClientId(media.Meta),
                                                                        If(media.Title.Rendered, media.Title.Raw),
                                                                        If(media.Caption.Rendered, media.Caption.Raw),
                                                                        If(media.Description.Rendered, media.Description.Raw),
                                                                        media.MediaDetails?.File,
                                                                        CType(media.MediaType, WordPressEntities.enumMediaType),
                                                                        media.MimeType,
                                                                        (Await downloadMedia).GetSuccess(Nothing)
                                                                        ))
                Try
                    ' Mirrors the post overload: the author is looked up only when media resolved.
                    Dim resUser = If(media IsNot Nothing, Await _wordPressClient.GetUserByIdAsync(media.Author), Nothing)
                    Dim user = resUser?.GetSuccess(Nothing)

                    Dim createdBy As String
                    Dim createdDate As DateTime
                    Dim lastChangeDate As DateTime
                    ' As with posts, an unresolved author leaves both dates at DateTime.MinValue
                    ' and CreatedBy at Nothing.
                    If user Is Nothing Then
                        createdBy = Nothing
                    Else
                        createdBy = user.UserName
                        createdDate = media.DateGmt
                        lastChangeDate = media.ModifiedGmt
                    End If

                    Return New ContentStream With
                            {
                                .ChunkOffset = 0,
                                .ChunkPosition = PatConstants.enumChunkPosition.Only,
                                .Content = If(entityMedia Is Nothing, Nothing, entityMedia.Serialize(streamFactory)),
                                .CreatedBy = createdBy,
                                .CreationDate = createdDate,
                                .Detail = _detail,
                                .LastModificationDate = lastChangeDate,
                                .StreamLength = -1L,
                                .TransferTicket = Guid.NewGuid.ToString("N")
                                }
                Finally
                    ' Disposes the entity after serialization. This also disposes it in the case
                    ' where the author lookup throws.
                    entityMedia?.Dispose()
                End Try

            End Function


        End Class

    End Class

End Namespace
