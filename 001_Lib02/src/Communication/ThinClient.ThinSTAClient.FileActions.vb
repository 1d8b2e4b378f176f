' Routes every file operation of the nested client through the owning client: each override packs
' its arguments into a lambda that calls the matching Core method and hands that lambda to
' _owner.AsyncAwait, returning its result unchanged. No work is done here besides forwarding, so
' the behaviour of each operation lives in the Core methods and the execution model in AsyncAwait.
' Overloads come in pairs: one takes a ResourceInfo, the other an ObjectTypeId plus an id, and
' each lands on the Core overload with the same shape.
Imports System.IO
Imports Lib02.Common

Imports Lib02.Common.Generic
Imports Lib02.Communication.IO

Namespace Communication

    Partial Public Class ThinClient
#Region "Nested Type : ThinSTAClient"
        Private Partial Class ThinSTAClient
            Inherits ThinClient

#Region "Nested Type : FileActions"
            Private Partial Class FileActions
                Inherits ThinClient.FileActions(Of ThinSTAClient)

                ''' <summary>
                ''' Generic over the stream type: streamFactory is passed through untouched, so
                ''' TStream is fixed by the caller's factory, while the result is the non-generic
                ''' ContentStream.
                ''' </summary>
                Public Overrides Function GetContentStream(Of TStream As Stream)(detail As ResourceInfo, streamFactory As Func(Of TStream), Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As ContentStream

                    ' The lambda captures all five arguments, including Nothing defaults for
                    ' reader, writer and token; GetContentStreamCore is not called here but only
                    ' when AsyncAwait invokes the lambda.
                    Return _owner.AsyncAwait(Function() GetContentStreamCore(detail, streamFactory, dbObjectReader, dbObjectWriter, requestToken))

                End Function

                ''' <summary>
                ''' Non-generic variant: the object is named by type id and id, and a targetPath
                ''' takes the place of a stream factory.
                ''' </summary>
                Public Overrides Function GetContentStream(objectTypeId As ObjectTypeId, objectId As String, targetPath As String, Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As ContentStream

                    Return _owner.AsyncAwait(Function() GetContentStreamCore(objectTypeId, objectId, targetPath, dbObjectReader, dbObjectWriter, requestToken))

                End Function

                ''' <summary>
                ''' Same as the ResourceInfo overload above, except that the object is identified by
                ''' objectTypeId and objectId rather than a resolved ResourceInfo.
                ''' </summary>
                Public Overrides Function GetContentStream(Of TStream As Stream)(objectTypeId As ObjectTypeId, objectId As String, streamFactory As Func(Of TStream), Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As ContentStream

                    Return _owner.AsyncAwait(Function() GetContentStreamCore(objectTypeId, objectId, streamFactory, dbObjectReader, dbObjectWriter, requestToken))

                End Function

                ''' <summary>
                ''' Unlike the content-stream overloads, requestToken is required here, so callers
                ''' must pass one explicitly even if it is Nothing.
                ''' </summary>
                Public Overrides Function GetObject(detail As ResourceInfo, requestToken As RequestToken) As ContentStream

                    Return _owner.AsyncAwait(Function() GetObjectCore(detail, requestToken))

                End Function

                ''' <summary>
                ''' Forwards to the id-based GetObjectCore; the pairing of ResourceInfo and id
                ''' overloads repeats for every operation below.
                ''' </summary>
                Public Overrides Function GetObject(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As ContentStream

                    Return _owner.AsyncAwait(Function() GetObjectCore(objectTypeId, objectId, requestToken))

                End Function

                ''' <summary>
                ''' streamId selects which rendition is fetched; the generic factory is forwarded as
                ''' in GetContentStream.
                ''' </summary>
                Public Overrides Function GetRendition(Of TStream As Stream)(detail As ResourceInfo, streamId As String, streamFactory As Func(Of TStream), requestToken As RequestToken) As ContentStream

                    Return _owner.AsyncAwait(Function() GetRenditionCore(detail, streamId, streamFactory, requestToken))

                End Function

                ''' <summary>
                ''' Id-based counterpart of the rendition fetch, keeping the caller's stream
                ''' factory.
                ''' </summary>
                Public Overrides Function GetRendition(Of TStream As Stream)(objectTypeId As ObjectTypeId, objectId As String, streamId As String, streamFactory As Func(Of TStream), requestToken As RequestToken) As ContentStream

                    Return _owner.AsyncAwait(Function() GetRenditionCore(objectTypeId, objectId, streamId, streamFactory, requestToken))

                End Function

                ''' <summary>
                ''' Path-based rendition overload, the only one of the three with an optional token.
                ''' </summary>
                Public Overrides Function GetRendition(objectTypeId As ObjectTypeId, objectId As String, streamId As String, targetPath As String, Optional requestToken As RequestToken = Nothing) As ContentStream

                    Return _owner.AsyncAwait(Function() GetRenditionCore(objectTypeId, objectId, streamId, targetPath, requestToken))

                End Function

                ''' <summary>
                ''' maxItems and skipCount are nullable and forwarded as they are, so Nothing
                ''' reaches the Core method as Nothing rather than being turned into zero.
                ''' </summary>
                Public Overrides Function GetRenditions(detail As ResourceInfo, renditionFilter As String, Optional maxItems As Long? = Nothing, Optional skipCount As Long? = Nothing, Optional requestToken As RequestToken = Nothing) As ContentStream

                    Return _owner.AsyncAwait(Function() GetRenditionsCore(detail, renditionFilter, maxItems, skipCount, requestToken))

                End Function

                ''' <summary>
                ''' Paging arguments follow the same pass-through rule as the ResourceInfo overload.
                ''' </summary>
                Public Overrides Function GetRenditions(objectTypeId As ObjectTypeId, objectId As String, renditionFilter As String, Optional maxItems As Long? = Nothing, Optional skipCount As Long? = Nothing, Optional requestToken As RequestToken = Nothing) As ContentStream

                    Return _owner.AsyncAwait(Function() GetRenditionsCore(objectTypeId, objectId, renditionFilter, maxItems, skipCount, requestToken))

                End Function

                ''' <summary>
                ''' The Boolean comes straight from IsPrivateWorkingCopyCore via AsyncAwait; nothing
                ''' here alters it.
                ''' </summary>
                Public Overrides Function IsPrivateWorkingCopy(detail As ResourceInfo, requestToken As RequestToken) As Boolean

                    Return _owner.AsyncAwait(Function() IsPrivateWorkingCopyCore(detail, requestToken))

                End Function

                Public Overrides Function IsPrivateWorkingCopy(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As Boolean

                    Return _owner.AsyncAwait(Function() IsPrivateWorkingCopyCore(objectTypeId, objectId, requestToken))

                End Function
                ''' <summary>
                ''' Calls a different Core method from IsPrivateWorkingCopy, so a change to one path
                ''' does not carry over to the other.
                ''' </summary>
                Public Overrides Function RefreshIsPrivateWorkingCopy(detail As ResourceInfo, requestToken As RequestToken) As Boolean

                    Return _owner.AsyncAwait(Function() RefreshIsPrivateWorkingCopyCore(detail, requestToken))

                End Function

                Public Overrides Function RefreshIsPrivateWorkingCopy(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As Boolean

                    Return _owner.AsyncAwait(Function() RefreshIsPrivateWorkingCopyCore(objectTypeId, objectId, requestToken))

                End Function

                ''' <summary>
                ''' Returns the Boolean produced by RenameResourceCore; the new name is forwarded
                ''' without any check.
                ''' </summary>
                Public Overrides Function RenameResource(detail As ResourceInfo, name As String, requestToken As RequestToken) As Boolean

                    Return _owner.AsyncAwait(Function() RenameResourceCore(detail, name, requestToken))

                End Function
                Public Overrides Function RenameResource(objectTypeId As ObjectTypeId, objectId As String, name As String, requestToken As RequestToken) As Boolean

                    Return _owner.AsyncAwait(Function() RenameResourceCore(objectTypeId, objectId, name, requestToken))

                End Function
                ''' <summary>
                ''' Content and the optional db reader and writer callbacks are captured together,
                ''' so the stream must still be usable when AsyncAwait runs the lambda.
                ''' </summary>
                Public Overrides Function SetContentStream(detail As ResourceInfo, content As Stream, Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As ContentStream

                    Return _owner.AsyncAwait(Function() SetContentStreamCore(detail, content, dbObjectReader, dbObjectWriter, requestToken))

                End Function

                ''' <summary>
                ''' The first parameter is typed ObjectTypeId.Resource, and the object key arrives
                ''' as pKey; overload choice rests on the static type of that argument.
                ''' </summary>
                Public Overrides Function SetContentStream(objectTypeId As ObjectTypeId.Resource, pKey As String, content As Stream, Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As ContentStream

                    Return _owner.AsyncAwait(Function() SetContentStreamCore(objectTypeId, pKey, content, dbObjectReader, dbObjectWriter, requestToken))

                End Function

                ''' <summary>
                ''' Overload for ObjectTypeId.PredefinedFolder: the target is named by fileName, no
                ''' db callbacks are taken, and the token is required.
                ''' </summary>
                Public Overrides Function SetContentStream(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, content As Stream, requestToken As RequestToken) As ContentStream

                    Return _owner.AsyncAwait(Function() SetContentStreamCore(objectTypeId, fileName, content, requestToken))

                End Function

            End Class
#End Region

        End Class
#End Region

    End Class

End Namespace
