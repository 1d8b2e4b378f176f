' Creates a new WordPress document, either a media item or a post, from an optional serialized
' stream or from a default draft post. CreateDocumentAsync checks the checkout state, picks the
' entity and passes it to CreateDocumentCoreAsync. That method maps the entity onto a WordPressPCL
' model, writes identifiers and references into its metadata and calls the client. On success it
' updates the shared _detail and, for posts, the working-copy state, then rebuilds the content
' stream from the server. Failures come back as ContentStream results instead of being thrown.
Imports System.IO
Imports Lib02.Common
Imports Lib02.Common.Generic
Imports Lib04
Imports Lib04.WordPress
Imports Lib04.Xml.Meta_1
Imports WordPressPCL
Imports WordPressPCL.Models


Namespace Communication.IO

    Partial Public Class ResourceProvider


        Partial Private Class WordPressResourceProvider
            Inherits ResourceProviderImpl
            Implements IWordPressResourceProvider

            Async Function CreateDocumentAsync(Optional content As Stream = Nothing) As _
            Task(Of ContentStream) Implements IWordPressResourceProvider.CreateDocumentAsync

                ' Creation goes ahead only in the notCheckedOut state, and CancelCheckOutAsync is
                ' awaited first; any other state returns an error result without contacting
                ' WordPress.
                If IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut Then
                    Await CancelCheckOutAsync()
                Else
                    Return New ContentStream.ContentStreamException("Already checked out.")
                End If

                ' When deserialization yields Nothing, a draft post of type Post with placeholder
                ' title and content is created instead.
                Dim entity = If(WordPressEntities.Deserialize(content),
                                New WordPressEntities.Post(WordPressEntities.enumPostType.Post,
                                                           "Letter",
                                                           "NewTitle",
                                                           "NewContent",
                                                           WordPressEntities.enumStatus.Draft))

                Dim documentResult = Await CreateDocumentCoreAsync(entity)
                ' A Nothing result is turned into an error result so callers always receive a
                ' ContentStream.
                If documentResult Is Nothing Then

                    Return New ContentStream.ContentStreamException("Unable to create new document.")

                Else

                    ' A result that carries a Failure is still returned, but the document is then
                    ' not flagged as new.
                    _detail.IsNewDocument = documentResult.Failure Is Nothing

                    Return documentResult

                End If

            End Function

            ''' <summary>
            ''' Builds and sends the WordPressPCL object for the entity and returns either the
            ''' client's failure or a freshly loaded content stream.
            ''' </summary>
            Private Async Function CreateDocumentCoreAsync(entity As WordPressEntities) As Task(Of ContentStream)

                ' The entity's own id is reused as the metadata id, as the ObjectId in _detail and
                ' as the key for reloading the stream.
                Dim objectId = entity.TelteRiaId
                Dim success As Response(Of Boolean)
                Dim entityType As WordPressEntities.enumEntityType

                ' Every entity that is not a MediaItem is cast to Post, so any other subtype would
                ' make DirectCast throw InvalidCastException.
                If TypeOf entity Is WordPressEntities.MediaItem Then

                    Dim mediaEntity As WordPressEntities.MediaItem = DirectCast(entity, WordPressEntities.MediaItem)
                    Dim media As New MediaItem() With {
                        .Caption = New Caption(mediaEntity.Caption),
                        .Description = New Description(mediaEntity.Description),
                        .Title = New Title(CType(mediaEntity, WordPressEntities).Title)
                    }
                    WordPressClient.SetTelteRiaId(media.Meta, objectId)
                    WordPressClient.SetClientId(media.Meta, CType(mediaEntity, WordPressEntities).ClientId)

                    success = Await _wordPressClient.
                                CreateMediaAsync(media, mediaEntity.Content,
                                                 mediaEntity.FileName)
                    entityType = WordPressEntities.enumEntityType.Media

                    ' _detail is replaced by a copy holding the ids and the file name only after
                    ' the upload reports success; on failure it stays unchanged.
                    If success.GetSuccess(False) Then

                        _detail = _detail.Copy(New Dictionary(Of String, Object) From {
                                                    {"ObjectId", objectId},
                                                    {"OriginalObjectId", objectId},
                                                    {"Name", mediaEntity.FileName}})
                    End If

                Else

                    Dim postEntity As WordPressEntities.Post = DirectCast(entity, WordPressEntities.Post)
                    Dim wordPressPost As New Post() With {
                        .Content = New Content(postEntity.Content),
                        .Status = postEntity.Status,
                        .Title = New Title(CType(postEntity, WordPressEntities).Title),
                        .Type = WordPressEntities.Post.GetPostTypeString(WordPressEntities.Post.GetPostTypeFromTelteRiaId(objectId))
                    }

                    ' With a non-zero _applicationType the metadata holds the private working-copy
                    ' id rather than objectId, while _detail still records objectId.
                    WordPressClient.SetTelteRiaId(wordPressPost.Meta, If(_applicationType <> 0, GetPrivateWorkingCopyId(objectId), objectId))
                    WordPressClient.SetClientId(wordPressPost.Meta, CType(postEntity, WordPressEntities).ClientId)
                    WordPressClient.SetTelteRiaType(wordPressPost.Meta, postEntity.TelteRiaType)
                    WordPressClient.SetExpirationDate(wordPressPost.Meta, postEntity.ExpirationDate)
                    WordPressClient.SetKeyReferences(wordPressPost.Meta, postEntity.KeyReferences)
                    WordPressClient.SetDataReferences(wordPressPost.Meta, postEntity.DataReferences)

                    success = Await _wordPressClient.
                                CreatePostAsync(WordPressEntities.Post.GetPostTypeFromTelteRiaId(objectId),
                                                wordPressPost)
                    entityType = WordPressEntities.enumEntityType.Post

                    If success.GetSuccess(False) Then

                        _detail = _detail.Copy(New Dictionary(Of String, Object) From {
                                                    {"ObjectId", objectId},
                                                    {"OriginalObjectId", objectId}})

                        ' Only posts update the working-copy state; media creation leaves
                        ' IsPrivateWorkingCopy untouched.
                        IsPrivateWorkingCopy = _applicationType

                    End If
                End If

                ' The failure is returned directly, so no stream reload is attempted after a
                ' failed create.
                If success.Failure IsNot Nothing Then

                    Return success.Failure

                Else

                    'Now get content stream as the system would deliver it
                    'in order to avoid later effects caused from some
                    'difference. E. g. _detail.Version cannot be provided
                    'at this moment as this is - so far - the initial version
                    'and the version number will be assigned by the system.

                    Return Await CreateContentStreamAsyncTask(entityType, objectId, False)

                End If

            End Function

        End Class

    End Class


End Namespace
