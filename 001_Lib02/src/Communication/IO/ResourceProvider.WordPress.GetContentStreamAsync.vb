' Deletes a WordPress document and reads its content. Each method classifies the object by passing
' _detail.OriginalObjectId to WordPressEntities.GetEntityTypeFromTelteRiaId, then branches on
' attachment versus post. Deletion checks GetPWCAsync before removing anything. The two content
' readers choose the same object id and differ only in how they call CreateContentStreamAsyncTask.
Imports System.IO
Imports System.Reflection.Emit
Imports System.Runtime.InteropServices
Imports System.Security.Principal
Imports System.Runtime.CompilerServices
Imports BN = Lib02.Communication.BN
Imports DS = Lib02.Communication.DS
Imports DN = Lib02.Communication.DN
Imports PCS = Lib02.Communication.PCS
Imports Lib00.ASEnum
Imports Lib04.BE
Imports Lib04.DA
Imports Lib04.WordPress
Imports Lib02.Common.Linq
Imports Lib02.Common.Generic
Imports Lib02.Communication.FileEnumerator
Imports BS = BS.Cmis
Imports WordPressPCL.Models
Imports System.Threading.Tasks

Namespace Communication.IO
Partial Public Class ResourceProvider
    Implements IResourceProvider

#Region "wordpress"

    Private Partial Class WordPressResourceProvider
        Inherits ResourceProviderImpl
        Implements IWordPressResourceProvider

#Region "members properties"

        Public Async Function DeleteDocumentAsync( _
            ByVal allVersions As Boolean _
            ) As Task(Of Exception) Implements IWordPressResourceProvider.DeleteDocumentAsync
            ' Nothing means success, and failures from the lookup or the delete call are returned
            ' as values.
            Dim ex As Exception = Nothing

            Dim resPost = Await Me.GetPWCAsync(Me._detail.IsVersionSeriesId)

            ex = resPost.Failure
            If ex Is Nothing Then
                ' Deletion goes ahead when all versions are requested, when the id is not a
                ' version series id, or when no private working copy was found; a version series
                ' id with an existing working copy and allVersions False returns Nothing without
                ' deleting.
                If allVersions OrElse Not Me._detail.IsVersionSeriesId OrElse resPost.Success Is Nothing Then
                    ' Attachments are removed through the media call and every other entity type
                    ' through the post call.
                    If WordPressEntities.GetEntityTypeFromTelteRiaId(Me._detail.OriginalObjectId) = WordPressEntities.enumEntityType.Attachment Then
                        'DeleteMedia
                        ex = (Await Me._wordPressClient.DeleteMediaAsync(Me._detail.OriginalObjectId)).Failure
                    Else
                        'DeletePost
                        ex = (Await Me._wordPressClient.DeletePostAsync(Me._detail.OriginalObjectId)).Failure
                    End If
                Else
                    'this version is not deletable with wordpress, because there is no flag to delete the just one version
                End If
            End If

            Return ex

        End Function

#End Region

#Region "Content Stream"

        Public Async Function GetContentStreamAsync() As Task(Of ContentStream) Implements IWordPressResourceProvider.GetContentStreamAsync

            ' Buffers the content in memory by supplying the MemoryStream factory.
            Return Await GetContentStreamAsync(Of MemoryStream)(WordPressEntities.CreateMemoryStreamFactory)

        End Function


        Public Async Function GetContentStreamAsync(Of TStream As Stream)(ByVal streamFactory As Func(Of TStream)) As Task(Of ContentStream) _
            Implements IWordPressResourceProvider.GetContentStreamAsync

            Dim entityType = WordPressEntities.GetEntityTypeFromTelteRiaId(Me._detail.OriginalObjectId)

            ' Only a checked-out post addressed by its version series id is read from the private
            ' working copy; a checked-out attachment still uses OriginalObjectId.
            Dim objectId = If(Me.IsCheckedOut AndAlso Me._detail.IsVersionSeriesId AndAlso entityType = WordPressEntities.enumEntityType.Post,
                Me.GetPrivateWorkingCopyId,
                Me._detail.OriginalObjectId)

            Return Await Me.CreateContentStreamAsyncTask(streamFactory, entityType, objectId, True)

        End Function

        Public Async Function GetObjectAsync() As Task(Of ContentStream) _
            Implements IWordPressResourceProvider.GetObjectAsync

            Dim entityType = WordPressEntities.GetEntityTypeFromTelteRiaId(Me._detail.OriginalObjectId)

            Dim objectId = If(Me.IsCheckedOut AndAlso Me._detail.IsVersionSeriesId AndAlso entityType = WordPressEntities.enumEntityType.Post,
                Me.GetPrivateWorkingCopyId,
                Me._detail.OriginalObjectId)

            ' Picks the id exactly as GetContentStreamAsync does, but passes no stream factory and
            ' False instead of True.
            Return Await Me.CreateContentStreamAsyncTask(entityType, objectId, False)

        End Function

#End Region

    End Class

#End Region

End Class
End Namespace
