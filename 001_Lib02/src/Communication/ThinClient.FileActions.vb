' Gives the thin client's file operations a Begin form that returns an IAsyncResult at once and
' does the work on a thread-pool worker. Each public Begin method wraps a call to one of the
' abstract Core methods in a lambda and hands it to BeginAsyncRequest, which queues it, stores its
' return value in the async result and then invokes the optional callback. Derived classes supply
' the synchronous Core methods, connection handling and the owning ThinClient, so this base class
' only schedules work and delivers results. ContentStream results travel in
' AsyncGenContentStreamResult, while Response(Of Boolean) and Exception results use AsyncResult(Of
' TResult). Most operations come as a pair of overloads, one keyed by a ResourceInfo and one by an
' ObjectTypeId with an object id.
Imports System.IO
Imports System.Threading
Imports Lib02.Communication.IO
Imports Lib02.Common.Generic

Namespace Communication
Partial Public Class ThinClient
    Partial Public MustInherit Class FileActions
        Inherits Lib02.Communication.FileActions

        ''' <summary>
        ''' The Core members are the synchronous operations that a derived class implements. The
        ''' Begin methods below call them from inside a thread-pool work item, so every Core
        ''' implementation runs on a worker thread and cannot rely on state tied to the caller's
        ''' thread.
        ''' </summary>
        Protected MustOverride Function CancelCheckOutCore(detail As ResourceInfo, requestToken As RequestToken) As ContentStream
        Protected MustOverride Function CancelCheckOutCore(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As ContentStream
        Protected MustOverride Function CheckInCore(detail As ResourceInfo, major As Boolean, checkInComment As String, requestToken As RequestToken) As ContentStream
        Protected MustOverride Function CheckInCore(objectTypeId As ObjectTypeId, objectId As String, major As Boolean, checkInComment As String, requestToken As RequestToken) As ContentStream
        ''' <summary>
        ''' CheckOutCore returns a Response(Of Boolean) rather than a ContentStream, so its Begin
        ''' wrappers name that type argument and go through the generic helper.
        ''' </summary>
        Protected MustOverride Function CheckOutCore(detail As ResourceInfo, requestToken As RequestToken) As Response(Of Boolean)
        Protected MustOverride Function CheckOutCore(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As Response(Of Boolean)
        ''' <summary>
        ''' The reader and writer delegates are passed through unchanged by the Begin methods, whose
        ''' optional defaults are Nothing, so implementations receive Nothing whenever the caller
        ''' omits them.
        ''' </summary>
        Protected MustOverride Function CreateCore(detail As ResourceInfo, content As Stream, dbObjectReader As Func(Of Byte()), dbObjectWriter As Action(Of Byte()), requestToken As RequestToken) As ContentStream
        ''' <summary>
        ''' This overload addresses a predefined folder by file name instead of by object id, and it
        ''' takes no reader or writer delegates.
        ''' </summary>
        Protected MustOverride Function CreateCore(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, content As Stream, requestToken As RequestToken) As ContentStream
        ''' <summary>
        ''' DeleteCore reports its outcome as a returned Exception value; BeginDelete delivers that
        ''' value as the async result instead of raising it.
        ''' </summary>
        Protected MustOverride Function DeleteCore(detail As ResourceInfo, allVersions As Boolean, requestToken As RequestToken) As Exception
        Protected MustOverride Function DeleteCore(objectTypeId As ObjectTypeId, objectId As String, allVersions As Boolean, requestToken As RequestToken) As Exception
        Protected MustOverride Function FinalizeMovementCore(detail As ResourceInfo, success As Boolean, checkinComment As String, requestToken As RequestToken) As ContentStream
        Protected MustOverride Function GetAllVersionsCore(detail As ResourceInfo, requestToken As RequestToken) As ContentStream
        Protected MustOverride Function GetAllVersionsCore(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As ContentStream
        ''' <summary>
        ''' The stream factory lets the caller choose the stream type the content lands in; the
        ''' non-generic Begin overloads pass a factory that creates a new MemoryStream on every
        ''' call.
        ''' </summary>
        Protected MustOverride Function GetContentStreamCore(Of TStream As Stream)(detail As ResourceInfo, streamFactory As Func(Of TStream), dbObjectReader As Func(Of Byte()), dbObjectWriter As Action(Of Byte()), requestToken As RequestToken) As ContentStream
        Protected MustOverride Function GetContentStreamCore(Of TStream As Stream)(objectTypeId As ObjectTypeId, objectId As String, streamFactory As Func(Of TStream), dbObjectReader As Func(Of Byte()), dbObjectWriter As Action(Of Byte()), requestToken As RequestToken) As ContentStream
        Protected MustOverride Function GetObjectCore(detail As ResourceInfo, requestToken As RequestToken) As ContentStream
        Protected MustOverride Function GetObjectCore(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As ContentStream
        Protected MustOverride Function GetRenditionCore(Of TStream As Stream)(detail As ResourceInfo, streamId As String, streamFactory As Func(Of TStream), requestToken As RequestToken) As ContentStream
        Protected MustOverride Function GetRenditionCore(Of TStream As Stream)(objectTypeId As ObjectTypeId, objectId As String, streamId As String, streamFactory As Func(Of TStream), requestToken As RequestToken) As ContentStream
        Protected MustOverride Function GetRenditionsCore(detail As ResourceInfo, renditionFilter As String, maxItems As Long?, skipCount As Long?, requestToken As RequestToken) As ContentStream
        Protected MustOverride Function GetRenditionsCore(objectTypeId As ObjectTypeId, objectId As String, renditionFilter As String, maxItems As Long?, skipCount As Long?, requestToken As RequestToken) As ContentStream
        Protected MustOverride Function IsPrivateWorkingCopyCore(detail As ResourceInfo, requestToken As RequestToken) As Boolean
        Protected MustOverride Function IsPrivateWorkingCopyCore(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As Boolean
        Protected MustOverride Function RefreshIsPrivateWorkingCopyCore(detail As ResourceInfo, requestToken As RequestToken) As Boolean
        Protected MustOverride Function RefreshIsPrivateWorkingCopyCore(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As Boolean
        Protected MustOverride Function RenameResourceCore(detail As ResourceInfo, name As String, requestToken As RequestToken) As Boolean
        Protected MustOverride Function RenameResourceCore(objectTypeId As ObjectTypeId, objectId As String, name As String, requestToken As RequestToken) As Boolean
        Protected MustOverride Function SetContentStreamCore(detail As ResourceInfo, content As Stream, dbObjectReader As Func(Of Byte()), dbObjectWriter As Action(Of Byte()), requestToken As RequestToken) As ContentStream
        Protected MustOverride Function SetContentStreamCore(objectTypeId As ObjectTypeId.Resource, pKey As String, content As Stream, dbObjectReader As Func(Of Byte()), dbObjectWriter As Action(Of Byte()), requestToken As RequestToken) As ContentStream
        Protected MustOverride Function SetContentStreamCore(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, content As Stream, requestToken As RequestToken) As ContentStream
        Protected MustOverride Function Connect(masterThread As Thread, slaveThread As Thread) As Boolean
        Protected MustOverride Sub Disconnect(masterThread As Thread, slaveThread As Thread)
        ''' <summary>
        ''' Owner is the ThinClient whose File member this instance is; CreateInstance hands back
        ''' exactly that member.
        ''' </summary>
        Public MustOverride ReadOnly Property Owner As ThinClient

        ''' <summary>
        ''' The constructor is protected, so outside code obtains an instance only through a derived
        ''' class or through CreateInstance.
        ''' </summary>
        Protected Sub New()
        End Sub

        ''' <summary>
        ''' Builds a complete ThinClient from the connection, the reconnect function and the
        ''' optional settings, then returns that client's File member. The returned object therefore
        ''' stays bound to the client just created.
        ''' </summary>
        Public Shared Function CreateInstance(
                serverConnection As ServerConnection,
                fnReconnect As Func(Of ServerConnection),
                Optional workstation As String = Nothing,
                Optional lan As String = Nothing,
                Optional pingInterval As Integer = 0) As FileActions

            Return Lib02.Communication.ThinClient.CreateInstance(serverConnection, fnReconnect, workstation, lan, pingInterval).File

        End Function

        ''' <summary>
        ''' ContentStream requests use AsyncGenContentStreamResult. Because it is passed to the
        ''' shared helper, it must be an AsyncResult(Of ContentStream). The result object returns to
        ''' the caller before the request has run.
        ''' </summary>
        Private Function BeginAsyncRequest(fnRequest As Func(Of ContentStream), callback As AsyncCallback, asyncState As Object) As IAsyncResult

            Dim asyncResult As New AsyncGenContentStreamResult(asyncState)

            BeginAsyncRequest(asyncResult, fnRequest, callback)

            Return asyncResult

        End Function

        ''' <summary>
        ''' The generic form serves the requests whose result is not a ContentStream; in this class
        ''' those are Response(Of Boolean) for check-out and Exception for delete.
        ''' </summary>
        Private Function BeginAsyncRequest(Of TResult)(fnRequest As Func(Of TResult), callback As AsyncCallback, asyncState As Object) As IAsyncResult

            Dim asyncResult As New AsyncResult(Of TResult)(asyncState)

            BeginAsyncRequest(asyncResult, fnRequest, callback)

            Return asyncResult

        End Function

        ''' <summary>
        ''' Shared helper that queues the request and completes the given async result. The worker
        ''' first stores the request's return value and only then invokes the callback. For example,
        ''' a call to BeginCheckOut makes the caller get the IAsyncResult back immediately; later a
        ''' pool thread runs CheckOutCore, marks the result completed and passes it to the callback.
        ''' </summary>
        Private Sub BeginAsyncRequest(Of TResult)(asyncResult As AsyncResult(Of TResult), fnRequest As Func(Of TResult), callback As AsyncCallback)

            ' The caller's thread has to be captured here, outside the lambda, because inside the
            ' work item Thread.CurrentThread is the pool thread.
            Dim threadCaller As Thread = Thread.CurrentThread

            ' Each call queues its own work item, so requests issued one after another may run
            ' concurrently and finish in any order.
            ThreadPool.QueueUserWorkItem(
                Sub()

                    Dim result As TResult = fnRequest()

                    ' completedSynchronously is True only when the worker thread is the same
                    ' thread that called Begin. The result is marked complete before the callback
                    ' runs, so the callback can read the finished value through the IAsyncResult
                    ' it receives.
                    asyncResult.SetAsCompleted(result, completedSynchronously:=threadCaller Is Thread.CurrentThread)

                    ' The callback is optional. Without it, the caller has to wait on or poll the
                    ' returned IAsyncResult to learn that the request has finished.
                    If callback IsNot Nothing Then
                        callback(asyncResult)
                    End If

                End Sub)

        End Sub

        ''' <summary>
        ''' The lambda captures info and requestToken. CancelCheckOutCore therefore sees the values
        ''' as they are when the work item runs, not as they were when Begin was called.
        ''' </summary>
        Public Function BeginCancelCheckOut(
                info As ResourceInfo,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() CancelCheckOutCore(info, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Same as the ResourceInfo overload, but the resource is named by its type id and object
        ''' id.
        ''' </summary>
        Public Function BeginCancelCheckOut(
                objectTypeId As ObjectTypeId,
                objectId As String,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() CancelCheckOutCore(objectTypeId, objectId, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' major defaults to True and checkInComment to Nothing. Both reach CheckInCore unchanged,
        ''' so a caller that omits them gets a major check-in with no comment argument.
        ''' </summary>
        Public Function BeginCheckIn(
                info As ResourceInfo,
                Optional major As Boolean = True,
                Optional checkInComment As String = Nothing,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() CheckInCore(info, major, checkInComment, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Id-based check-in with the same defaults and pass-through as the ResourceInfo overload.
        ''' </summary>
        Public Function BeginCheckIn(
                objectTypeId As ObjectTypeId,
                objectId As String,
                Optional major As Boolean = True,
                Optional checkInComment As String = Nothing,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() CheckInCore(objectTypeId, objectId, major, checkInComment, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        Public Function BeginCheckOut(
                info As ResourceInfo,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            ' The explicit type argument fixes the generic overload, so the result object is an
            ' AsyncResult(Of Response(Of Boolean)) carrying the check-out response.
            Return BeginAsyncRequest(Of Response(Of Boolean))(
                fnRequest:=Function() CheckOutCore(info, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        Public Function BeginCheckOut(
                objectTypeId As ObjectTypeId,
                objectId As String,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            ' Id-based check-out; the result type is fixed the same way as in the ResourceInfo
            ' overload.
            Return BeginAsyncRequest(Of Response(Of Boolean))(
                fnRequest:=Function() CheckOutCore(objectTypeId, objectId, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Every argument after info is optional. A Nothing content stream and Nothing delegates
        ''' are passed to CreateCore as they are, so any defaults are decided there.
        ''' </summary>
        Public Function BeginCreate(
                info As ResourceInfo,
                Optional content As Stream = Nothing,
                Optional dbObjectReader As Func(Of Byte()) = Nothing,
                Optional dbObjectWriter As Action(Of Byte()) = Nothing,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() CreateCore(info, content, dbObjectReader, dbObjectWriter, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Creates the file by name in a predefined folder through the matching CreateCore
        ''' overload; content may be Nothing and is forwarded unchanged.
        ''' </summary>
        Public Function BeginCreate(Of TStream As Stream)(
                objectTypeId As ObjectTypeId.PredefinedFolder,
                fileName As String,
                Optional content As Stream = Nothing,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() CreateCore(objectTypeId, fileName, content, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' allVersions defaults to True. The explicit Exception type argument makes the completed
        ''' result carry whatever DeleteCore returns.
        ''' </summary>
        Public Function BeginDelete(
                info As ResourceInfo,
                Optional allVersions As Boolean = True,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(Of Exception)(
                fnRequest:=Function() DeleteCore(info, allVersions, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Id-based delete with the same allVersions default and Exception result as the
        ''' ResourceInfo overload.
        ''' </summary>
        Public Function BeginDelete(
                objectTypeId As ObjectTypeId,
                objectId As String,
                Optional allVersions As Boolean = True,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(Of Exception)(
                fnRequest:=Function() DeleteCore(objectTypeId, objectId, allVersions, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Fetches the version list through GetAllVersionsCore; the ContentStream result is
        ''' delivered through the returned IAsyncResult.
        ''' </summary>
        Public Function BeginGetAllVersions(
                info As ResourceInfo,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() GetAllVersionsCore(info, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Id-based form of the version list request.
        ''' </summary>
        Public Function BeginGetAllVersions(
                objectTypeId As ObjectTypeId,
                objectId As String,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() GetAllVersionsCore(objectTypeId, objectId, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Convenience overload that buffers the content in memory by delegating to the generic
        ''' overload with a MemoryStream factory. Each call of that factory yields a new stream.
        ''' </summary>
        Public Function BeginGetContentStream(
                info As ResourceInfo,
                Optional dbObjectReader As Func(Of Byte()) = Nothing,
                Optional dbObjectWriter As Action(Of Byte()) = Nothing,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginGetContentStream(Of MemoryStream)(info, streamFactory:=Function() New MemoryStream(), dbObjectReader:=dbObjectReader, dbObjectWriter:=dbObjectWriter, requestToken:=requestToken, callback:=callback, asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' The caller's factory decides which stream type GetContentStreamCore fills; for example,
        ''' a factory creating a FileStream writes the content to disk instead of memory.
        ''' </summary>
        Public Function BeginGetContentStream(Of TStream As Stream)(
                info As ResourceInfo,
                streamFactory As Func(Of TStream),
                Optional dbObjectReader As Func(Of Byte()) = Nothing,
                Optional dbObjectWriter As Action(Of Byte()) = Nothing,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() GetContentStreamCore(info, streamFactory, dbObjectReader, dbObjectWriter, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Id-based convenience overload that again fixes TStream to MemoryStream and forwards
        ''' everything else to the generic id-based overload.
        ''' </summary>
        Public Function BeginGetContentStream(
                objectTypeId As ObjectTypeId,
                objectId As String,
                Optional dbObjectReader As Func(Of Byte()) = Nothing,
                Optional dbObjectWriter As Action(Of Byte()) = Nothing,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginGetContentStream(Of MemoryStream)(objectTypeId, objectId, streamFactory:=Function() New MemoryStream(), dbObjectReader:=dbObjectReader, dbObjectWriter:=dbObjectWriter, requestToken:=requestToken, callback:=callback, asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Takes a target path in place of a stream factory and forwards it, with the reader and
        ''' writer delegates, to GetContentStreamCore.
        ''' </summary>
        Public Function BeginGetContentStream(
                objectTypeId As ObjectTypeId,
                objectId As String,
                targetPath As String,
                Optional dbObjectReader As Func(Of Byte()) = Nothing,
                Optional dbObjectWriter As Action(Of Byte()) = Nothing,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() GetContentStreamCore(objectTypeId, objectId, targetPath, dbObjectReader, dbObjectWriter, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Id-based generic overload; the factory, delegates and token go to GetContentStreamCore
        ''' without change.
        ''' </summary>
        Public Function BeginGetContentStream(Of TStream As Stream)(
                objectTypeId As ObjectTypeId,
                objectId As String,
                streamFactory As Func(Of TStream),
                Optional dbObjectReader As Func(Of Byte()) = Nothing,
                Optional dbObjectWriter As Action(Of Byte()) = Nothing,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() GetContentStreamCore(objectTypeId, objectId, streamFactory, dbObjectReader, dbObjectWriter, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Reads the object through GetObjectCore; the result arrives as a ContentStream.
        ''' </summary>
        Public Function BeginGetObject(
                info As ResourceInfo,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() GetObjectCore(info, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Id-based form of the object request.
        ''' </summary>
        Public Function BeginGetObject(
                objectTypeId As ObjectTypeId,
                objectId As String,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() GetObjectCore(objectTypeId, objectId, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Convenience overload that fixes TStream to MemoryStream. streamId selects which
        ''' rendition GetRenditionCore fetches.
        ''' </summary>
        Public Function BeginGetRendition(
                info As ResourceInfo,
                streamId As String,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginGetRendition(Of MemoryStream)(info, streamId, streamFactory:=Function() New MemoryStream(), requestToken:=requestToken, callback:=callback, asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' The rendition is written into the stream returned by streamFactory; streamId and the
        ''' token are forwarded unchanged.
        ''' </summary>
        Public Function BeginGetRendition(Of TStream As Stream)(
                info As ResourceInfo,
                streamId As String,
                streamFactory As Func(Of TStream),
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() GetRenditionCore(info, streamId, streamFactory, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Id-based convenience overload that delegates to the generic id-based overload with a
        ''' MemoryStream factory.
        ''' </summary>
        Public Function BeginGetRendition(
                objectTypeId As ObjectTypeId,
                objectId As String,
                streamId As String,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginGetRendition(Of MemoryStream)(objectTypeId, objectId, streamId, streamFactory:=Function() New MemoryStream(), requestToken:=requestToken, callback:=callback, asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Takes a target path where the other rendition overloads take a stream factory and
        ''' forwards it to GetRenditionCore.
        ''' </summary>
        Public Function BeginGetRendition(
                objectTypeId As ObjectTypeId,
                objectId As String,
                streamId As String,
                targetPath As String,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() GetRenditionCore(objectTypeId, objectId, streamId, targetPath, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' Id-based generic rendition request; the factory decides the stream type of the result.
        ''' </summary>
        Public Function BeginGetRendition(Of TStream As Stream)(
                objectTypeId As ObjectTypeId,
                objectId As String,
                streamId As String,
                streamFactory As Func(Of TStream),
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() GetRenditionCore(objectTypeId, objectId, streamId, streamFactory, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

        ''' <summary>
        ''' maxItems and skipCount are nullable and default to Nothing. They are forwarded
        ''' unchanged, so leaving them out passes no value rather than a number.
        ''' </summary>
        Public Function BeginGetRenditions(
                info As ResourceInfo,
                renditionFilter As String,
                Optional maxItems As Long? = Nothing,
                Optional skipCount As Long? = Nothing,
                Optional requestToken As RequestToken = Nothing,
                Optional callback As AsyncCallback = Nothing,
                Optional asyncState As Object = Nothing) As IAsyncResult

            Return BeginAsyncRequest(
                fnRequest:=Function() GetRenditionsCore(info, renditionFilter, maxItems, skipCount, requestToken),
                callback:=callback,
                asyncState:=asyncState)

        End Function

    End Class
End Class
End Namespace
