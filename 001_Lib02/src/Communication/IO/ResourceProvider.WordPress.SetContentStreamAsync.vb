' Writes a serialized WordPress entity back to the site for the object this provider was opened
' on. The public entry deserializes the stream, refuses unreadable streams and streams that belong
' to another object, then hands the entities to SetContentStreamAsyncTask. The media-item and post
' handlers each fetch the current site copy. When that lookup fails only because nothing exists,
' they create the item instead. Otherwise they write only while the provider is checked out: they
' copy the incoming fields and meta onto the fetched model, update it, rename _detail on success
' and return a new content stream. Failures are returned as the result, not thrown, so callers
' must inspect what comes back.
#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer Off

#End Region

#Region " Imports "

Imports BS.Cmis
Imports Lib02.Common
Imports Lib02.Common.Generic
Imports Lib02.Communication.Client
Imports Lib02.Communication.Database
Imports Lib02.Communication.WCF
Imports Lib04
Imports Lib04.Entities
Imports Lib04.Entities.Calendar
Imports Lib04.Entities.Document
Imports Lib04.Entities.Enums
Imports Lib04.JobService
Imports Lib04.JobService.MySql
Imports Lib04.Utilities
Imports Minio
Imports Minio.DataModel
Imports Minio.Exceptions

Imports System.Reactive.Linq
Imports System.ServiceModel.Description

Imports WIS = Lib04.WordPress.WordPressEntities

#End Region

Namespace Communication.IO
    Partial Public Class ResourceProvider

#Region " Global Notes "

#End Region

        Partial Private Class WordPressResourceProvider
            Inherits ResourceProviderImpl
            Implements IWordPressResourceProvider

#Region " Set Content Stream Async Methods "

            Public Async Function SetContentStreamAsync(content As System.IO.Stream) As Task(Of ContentStream) Implements IWordPressResourceProvider.SetContentStreamAsync
                ' A Nothing result from Deserialize is the only case reported as an unsupported
                ' stream.
                Dim wpEntities As WIS = WIS.Deserialize(content)
                If wpEntities Is Nothing Then Return New ContentStream.ContentStreamException("Unsupported stream.")

                ' A stream whose TelteRiaId differs from the object this provider was opened for is
                ' refused before anything is read from or written to the site.
                If Not String.Equals(_detail.OriginalObjectId, wpEntities.TelteRiaId) Then Return New ContentStream.ContentStreamException("TelteRiaId does not match.")

                Return Await SetContentStreamAsyncTask(wpEntities)
            End Function

            Private Async Function SetContentStreamAsync(media As WIS.MediaItem) As Task(Of ContentStream)
                ' A null result from the lookup whose only failure is "not found" sends the item
                ' down the create path, not the update path.
                Dim mediaResp As Response(Of WordPressPCL.Models.MediaItem) = Await _wordPressClient.GetMediaAsync(_detail.OriginalObjectId)
                ' GetSuccess(Nothing) yields Nothing whenever the lookup did not succeed, so both
                ' "not found" and real errors reach the branch below.
                Dim mediaItem As WordPressPCL.Models.MediaItem = mediaResp.GetSuccess(Nothing)

                If mediaItem Is Nothing Then

                    ' Only a failure other than FileNotFoundException is returned. A
                    ' FileNotFoundException, or no failure at all, falls through to creation.
                    If mediaResp.Failure IsNot Nothing AndAlso Not TypeOf mediaResp.Failure Is System.IO.FileNotFoundException Then Return mediaResp.Failure

                    Return Await CreateDocumentCoreAsync(media)

                End If

                ' Only Checked Out Documents can be saved to the source
                If Me.IsCheckedOut Then

                    ' Only caption, description and title are overwritten; every other field of
                    ' the fetched item keeps its site value.
                    With mediaItem
                        .Caption = New WordPressPCL.Models.Caption(media.Caption)
                        .Description = New WordPressPCL.Models.Description(media.Description)
                        .Title = New WordPressPCL.Models.Title(media.Title)
                    End With

                    ' The client id goes into the item's meta so that it travels with the same
                    ' update call.
                    WordPressClient.SetClientId(mediaItem.Meta, media.ClientId)

                    Dim uploadResp As Response(Of Boolean) = Await _wordPressClient.UpdateMediaAsync(mediaItem)

                    ' GetSuccess(False) is True only for a successful True result. _detail is then
                    ' copied with Name set to the file name, so later reads of this provider see
                    ' the new name.
                    If uploadResp.GetSuccess(False) Then
                        _detail = _detail.Copy(New Dictionary(Of String, Object) From {
                                                  {NameOf(_detail.Name), media.FileName}
                                              })
                    ElseIf uploadResp.Failure IsNot Nothing Then
                        ' If the update reports False without a failure, neither branch runs and
                        ' the method still goes on to build a content stream.
                        Return uploadResp.Failure
                    End If

                    ' The result is built from the entity type and TelteRiaId by
                    ' CreateContentStreamAsyncTask, not from the submitted stream.
                    Return Await CreateContentStreamAsyncTask(WIS.enumEntityType.WPMedia, media.TelteRiaId, False)

                End If

                ' Reached only when the item exists but the provider is not checked out, so
                ' nothing has been written.
                Return New ContentStream.ContentStreamException("Not checked out.")

            End Function

            Private Async Function SetContentStreamAsync(post As WIS.Post) As Task(Of ContentStream)
                ' The post is looked up under its private working copy id, not under TelteRiaId
                ' directly.
                Dim postResp As Response(Of WordPressPCL.Models.Post) = Await _wordPressClient.GetPostAsync(GetPrivateWorkingCopyId(post.TelteRiaId))

                ' Same rule as the media path: a missing post is created, and any other lookup
                ' failure is returned.
                If postResp.GetSuccess(Nothing) Is Nothing Then

                    If postResp.Failure IsNot Nothing AndAlso Not TypeOf postResp.Failure Is System.IO.FileNotFoundException Then Return postResp.Failure

                    Return Await CreateDocumentCoreAsync(post)

                End If

                ' Only Checked Out Documents can be saved to the source
                If Me.IsCheckedOut Then
                    ' A response that carries both a post and a failure is treated as failed. This
                    ' is checked only on the checked-out path.
                    If postResp.Failure IsNot Nothing Then Return postResp.Failure

                    With postResp.Success
                        .Content = New WordPressPCL.Models.Content(post.Content)
                        ' CType converts between the two status types by numeric value, so their
                        ' values must line up one to one.
                        .Status = CType(post.Status, WordPressPCL.Models.Status)
                        .Title = New WordPressPCL.Models.Title(post.Title)
                        .Type = WIS.Post.GetPostTypeString(post.PostType)
                    End With

                    ' All four meta setters run before the single UpdatePostAsync call, so either
                    ' all of them reach the site together or none do.
                    WordPressClient.SetClientId(postResp.Success.Meta, post.ClientId)
                    WordPressClient.SetExpirationDate(postResp.Success.Meta, post.ExpirationDate)
                    WordPressClient.SetKeyReferences(postResp.Success.Meta, post.KeyReferences)
                    WordPressClient.SetDataReferences(postResp.Success.Meta, post.DataReferences)

                    Dim uploadResp As Response(Of Boolean) = Await _wordPressClient.UpdatePostAsync(postResp.Success)

                    If uploadResp.GetSuccess(False) Then
                        ' Unlike the media path, the post's title, not a file name, becomes the
                        ' new Name.
                        _detail = _detail.Copy(New Dictionary(Of String, Object) From {
                                                      {NameOf(_detail.Name), post.Title}
                                                  })
                    ElseIf uploadResp.Failure IsNot Nothing Then
                        Return uploadResp.Failure
                    End If

                    Return Await CreateContentStreamAsyncTask(WIS.enumEntityType.WPPost, post.TelteRiaId, False)

                End If

                ' Same refusal as the media path; the fetched post is left unchanged on the site.
                Return New ContentStream.ContentStreamException("Not checked out.")

            End Function

#End Region

        End Class

    End Class
End Namespace
