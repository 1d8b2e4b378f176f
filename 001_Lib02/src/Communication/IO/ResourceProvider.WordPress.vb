' Exposes WordPress posts and media as resources: it turns them into content streams, tracks
' whether a resource is a private working copy, and builds public and preview link URLs. Every
' lookup starts from the detail's OriginalObjectId, which also decides whether the item is media
' or a post. When the resource is checked out, links are built from the private working copy
' returned by GetPWCAsync instead of the original post. Synchronous members block on their async
' counterparts through Task.Run(...).Result.
Imports System.IO
Imports Lib02.Common
Imports Lib04.Common
Imports Lib04.WordPress
Imports PatConstants
Imports WordPressPCL.Client
Imports WordPressPCL.Models

Namespace Communication.IO
Partial Public Class ResourceProvider

  Partial Private Class WordPressResourceProvider
    Inherits ResourceProviderImpl
    Implements IWordPressResourceProvider

    ''' <summary>
    ''' Builds a new Title from the raw and rendered text of the given one. When one part is
    ''' Nothing, the single-argument constructor gets the other part. A Nothing title takes the
    ''' first branch.
    ''' </summary>
    Private Shared Function Copy(title As WordPressPCL.Models.Title) As WordPressPCL.Models.Title

      Dim raw = (CType(title, WordPressPCL.Models.RenderedRawBase))?.Raw
      Dim rendered = (CType(title, WordPressPCL.Models.RenderedRawBase))?.Rendered

      If raw Is Nothing Then
        Return New WordPressPCL.Models.Title(rendered)
      ElseIf rendered Is Nothing Then
        Return New WordPressPCL.Models.Title(raw)
      End If

      Return New WordPressPCL.Models.Title(raw, rendered)

    End Function

    ''' <summary>
    ''' This overload uses WordPressEntities.CreateMemoryStreamFactory, so the content is buffered
    ''' in a MemoryStream.
    ''' </summary>
    Private Function CreateContentStreamAsyncTask(entityType As WordPressEntities.enumEntityType,
                                                  telteriaId As String,
                                                  Optional appendContent As Boolean = False) As Task(Of ContentStream)

      Return Me.CreateContentStreamAsyncTask(Of MemoryStream)(WordPressEntities.CreateMemoryStreamFactory,
                                                              entityType,
                                                              telteriaId, appendContent)

    End Function

    Private Function CreateContentStreamAsyncTask(Of TStream As Stream)(
                                                  streamFactory As Func(Of TStream),
                                                  entityType As WordPressEntities.enumEntityType,
                                                  telteriaId As String,
                                                  Optional appendContent As Boolean = False) As Task(Of ContentStream)

      ' For media, the metadata is always requested, but the download task is started only when
      ' appendContent is True; otherwise Nothing is passed, so no body is fetched. For posts, the
      ' flag is passed through unchanged.
      If entityType = WordPressEntities.enumEntityType.Media Then

        Return Me.CreateContentStreamAsync(
          streamFactory,
          Me._wordPressClient.GetMediaAsync(telteriaId),
          If(appendContent, Me._wordPressClient.DownloadMediaAsync(telteriaId), Nothing))

      Else

        Return Me.CreateContentStreamAsync(streamFactory, Me._wordPressClient.GetPostAsync(telteriaId), appendContent)

      End If

    End Function

    Private Function GetPrivateWorkingCopyId() As String

      Return GetPrivateWorkingCopyId(Me._detail)

    End Function

    Private Shared Function GetPrivateWorkingCopyId(detail As ResourceInfo) As String

      Return GetPrivateWorkingCopyId(detail.OriginalObjectId)

    End Function

    ''' <summary>
    ''' The working-copy id is the 32-bit hash id of the original object id with "_PWC" appended. A
    ''' Nothing id is hashed as an empty string instead of failing.
    ''' </summary>
    Private Shared Function GetPrivateWorkingCopyId(objectId As String) As String

      Return Lib04.Common.CommonFunctions.CommonFunctions.GenerateHash32Id(If(objectId, String.Empty)) & "_PWC"

    End Function


    Public Overrides Property IsPrivateWorkingCopy(detail As ResourceInfo) As enumPrivateWorkingCopy
      Get
        Dim PrivateWorkingCopy = MyBase.IsPrivateWorkingCopy(detail)

        ' The server is queried only when the base reports notCheckedOut, no result is cached yet,
        ' and an application type is set.
        If PrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut AndAlso
           Not Me._isPrivateWorkingCopy.HasValue() AndAlso
           _applicationType <> enumApplicationType.None Then

          ' Blocks on GetPWCAsync. If a working copy exists, both the base state and the returned
          ' value become _applicationType.
          Dim serializer = Task.Run(Function() Me.GetPWCAsync(False)).Result?.GetSuccess()

          If serializer IsNot Nothing Then

            MyBase.IsPrivateWorkingCopy(detail) = _applicationType
            PrivateWorkingCopy = _applicationType

          End If

          ' The outcome is cached even when no working copy was found, so later reads skip the
          ' blocking lookup.
          Me._isPrivateWorkingCopy = New Nullable(Of enumPrivateWorkingCopy)(PrivateWorkingCopy)

        End If

        Return PrivateWorkingCopy

      End Get

      Set(value As enumPrivateWorkingCopy)
        MyBase.IsPrivateWorkingCopy(detail) = value
        ' Updating the cache as well keeps the getter from probing the server again after an
        ' explicit assignment.
        Me._isPrivateWorkingCopy = value
      End Set

    End Property

    Public Function GetLinkUrl() As String Implements IWordPressResourceProvider.GetLinkUrl

      Return Task.Run(Async Function() Await Me.GetLinkUrlAsync()).Result

    End Function

    Public Async Function GetLinkUrlAsync() As Task(Of String) Implements IWordPressResourceProvider.GetLinkUrlAsync

      Dim telteriaId = Me._detail.OriginalObjectId

      ' Media items have no post link, so Nothing is returned before any request is made.
      If WordPressEntities.GetEntityTypeFromTelteRiaId(telteriaId) = WordPressEntities.enumEntityType.Media Then
        Return Nothing
      End If

      ' A checked-out resource links to its working copy. If either the working copy or the
      ' original post cannot be retrieved, Nothing is returned.
      If Me.IsCheckedOut Then

        Dim pwc = (Await Me.GetPWCAsync(False)).GetSuccess()

        If pwc Is Nothing Then
          Return Nothing
        End If

        Return Me._wordPressClient.GetLinkUrl(pwc.Id, WordPressEntities.enumEntityType.Post)

      Else

        Dim post = (Await Me._wordPressClient.GetPostAsync(telteriaId)).GetSuccess()

        If post Is Nothing Then
          Return Nothing
        End If

        Return Me._wordPressClient.GetLinkUrl(post.Id, WordPressEntities.enumEntityType.Post)

      End If

    End Function

    Public Function GetLinkUrlPreview() As String Implements IWordPressResourceProvider.GetLinkUrlPreview

      Return Task.Run(Async Function() Await Me.GetLinkUrlPreviewAsync()).Result

    End Function

    Public Async Function GetLinkUrlPreviewAsync() As Task(Of String) Implements IWordPressResourceProvider.GetLinkUrlPreviewAsync

      Dim telteriaId = Me._detail.OriginalObjectId

      ' Follows the same media, checked-out and missing-item rules as GetLinkUrlAsync, but builds
      ' a preview URL from the post id.
      If WordPressEntities.GetEntityTypeFromTelteRiaId(telteriaId) = WordPressEntities.enumEntityType.Media Then
        Return Nothing
      End If

      If Me.IsCheckedOut Then

        Dim pwc = (Await Me.GetPWCAsync(False)).GetSuccess()

        If pwc Is Nothing Then
          Return Nothing
        End If

        Return Me._wordPressClient.GetLinkUrlPreview(pwc.Id)

      Else

        Dim post = (Await Me._wordPressClient.GetPostAsync(telteriaId)).GetSuccess()

        If post Is Nothing Then
          Return Nothing
        End If

        Return Me._wordPressClient.GetLinkUrlPreview(post.Id)

      End If

    End Function

    ''' <summary>
    ''' Blocks the caller until GetMediaItemInfoAsync completes.
    ''' </summary>
    Public Function GetMediaItemInfo() As MediaItemInfo Implements IWordPressResourceProvider.GetMediaItemInfo

      Return Task.Run(Async Function() Await Me.GetMediaItemInfoAsync()).Result

    End Function

  End Class

End Class
End Namespace
