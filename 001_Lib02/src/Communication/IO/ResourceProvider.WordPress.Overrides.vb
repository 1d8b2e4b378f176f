' Supplies the shared UI base for a family of resource providers, plus three concrete providers.
' UIResourceProvider wraps an inner provider and forwards each call to it, either directly or
' through Wait with a stored delegate and its arguments. WinFormsResourceProvider adds only the
' Windows Forms message-pumping step. UnavailableResourceProvider answers every operation with a
' refusal, an empty object or an exception value, without reaching any storage.
' WordPressResourceProvider maps the same operations onto WordPress posts and media items. It
' blocks on asynchronous helpers through Task.Run(...).Result and, when reading, chooses between
' the original object id and the private working copy id.
Imports System.IO

Imports System.Threading
Imports Lib02.Common.Generic
Imports Lib02.Communication.IO
Imports Lib02.Communication.IO.ResourceProviderExtension
Imports Lib04.WordPress
Imports PatConstants

Namespace Communication.IO

Partial Public Class ResourceProvider

#Region "UIOnly"

    Partial Private MustInherit Class UIResourceProvider
        Inherits ResourceProviderImpl

        ''' <summary>
        ''' On the thread whose managed id is 1, the inner call runs inside RunWhilePumping and
        ''' hands its result back through the captured local. On every other thread, the inner
        ''' provider is called directly.
        ''' </summary>
        Public Overrides Function GetRendition(Of TStream As Stream)(streamId As String, streamFactory As Func(Of TStream)) As ContentStream
            If Threading.Thread.CurrentThread.ManagedThreadId = 1 Then
                Dim result As ContentStream = Nothing
                ' The lambda assigns the outer variable, so result stays Nothing if
                ' RunWhilePumping returns without running it.
                RunWhilePumping(Sub() result = _innerResourceProvider.GetRendition(streamId, streamFactory))
                Return result
            End If
            Return _innerResourceProvider.GetRendition(streamId, streamFactory)
        End Function

        Public Overrides Function GetRenditions(renditionFilter As String, Optional maxItems As Long? = Nothing, Optional skipCount As Long? = Nothing) As ContentStream
            ' The optional arguments are packed into one tuple so a single delegate field can
            ' receive them through Wait. A Nothing maxItems or skipCount is passed on unchanged.
            Return Me.Wait(_fnGetRenditions, (renditionFilter, maxItems, skipCount))
        End Function

        ''' <summary>
        ''' GetService and GetVersionSeriesId go straight to the inner provider and do not pass
        ''' through Wait.
        ''' </summary>
        Public Overrides Function GetService(Of TService As Class)() As TService
            Return _innerResourceProvider.GetService(Of TService)()
        End Function

        Protected Overrides Function GetVersionSeriesId() As String
            Return GetVersionSeriesId(_innerResourceProvider)
        End Function

        Public Overrides ReadOnly Property IsNewDocument As Boolean
            Get
                Return Me.Wait(_fnIsNewDocumentGetter)
            End Get
        End Property

        Public Overrides Property IsPrivateWorkingCopy As enumPrivateWorkingCopy
            Get
                Return Me.Wait(_fnIsPrivateWorkingCopyGetter)
            End Get
            Set(value As enumPrivateWorkingCopy)
                Me.Wait(_fnIsPrivateWorkingCopySetter, value)
            End Set
        End Property

        Public Overrides Property IsPrivateWorkingCopy(detail As ResourceInfo) As enumPrivateWorkingCopy
            Get
                ' The indexed overload passes the given detail to its own getter delegate,
                ' separate from the parameterless property.
                Return Me.Wait(_fnIsPrivateWorkingCopyGetter2, detail)
            End Get
            Set(value As enumPrivateWorkingCopy)
                ' Detail and value travel together as one tuple, because Wait takes a single
                ' argument here.
                Me.Wait(_fnIsPrivateWorkingCopySetter2, (detail, value))
            End Set
        End Property

        Public Overrides ReadOnly Property Protocol As String
            Get
                Return Me.Wait(_fnProtocolGetter)
            End Get
        End Property

        Public Overrides Function QualifiedCheckOut() As Response(Of Boolean)
            Return Me.Wait(_fnQualifiedCheckOut)
        End Function

        Public Overrides Function RefreshIsPrivateWorkingCopy() As enumPrivateWorkingCopy
            Return Me.Wait(_fnRefreshIsPrivateWorkingCopy)
        End Function

        Public Overrides Function RenameResource(name As String) As Boolean
            Return Me.Wait(_fnRenameResource, name)
        End Function

        Public Overrides Sub ResetIsPrivateWorkingCopy()
            ' Being a Sub, this discards whatever Wait returns.
            Wait(_fnResetIsPrivateWorkingCopy)
        End Sub

        Protected Friend Overrides Function RollbackMovement() As ContentStream
            Return Me.Wait(_fnRollbackMovement)
        End Function

        Public Overrides Function SetContentStream(content As Stream) As ContentStream
            Return Me.Wait(_fnSetContentStream, content)
        End Function

        Public Overrides ReadOnly Property StorageItem As StorageInfo.StorageItem
            Get
                Return Me.Wait(_fnStorageItemGetter)
            End Get
        End Property

        Public Overrides ReadOnly Property UserId As String
            Get
                Return Me.Wait(_fnUserIdGetter)
            End Get
        End Property

    End Class

#End Region

    ''' <summary>
    ''' Represents a resource that cannot be reached: reads and writes are refused, and failures
    ''' come back as return values rather than being thrown.
    ''' </summary>
    Private Class UnavailableResourceProvider
        Inherits ResourceProviderImpl

        Public Sub New(detail As ResourceInfo, storageItem As StorageInfo.StorageItem, userId As String)
            MyBase.New(detail, storageItem, userId)
        End Sub

        Public Overrides Function QualifiedCheckOut() As Response(Of Boolean)
            ' CType turns False into a Response(Of Boolean), so callers receive a failed response
            ' instead of an exception.
            Return CType(False, Response(Of Boolean))
        End Function

        Protected Overrides Function EndCheckOut() As ContentStream
            ' The exception object is converted to the ContentStream return type and returned, not
            ' thrown.
            Return New ContentStream.ContentStreamException("Not checked out.")
        End Function

        Public Overrides Function CanRead() As Boolean
            Return False
        End Function

        Public Overrides Function CanWrite() As Boolean
            Return False
        End Function

        Protected Friend Overrides Function CreateDocumentCore(Optional content As Stream = Nothing) As ContentStream
            ' Creation yields Nothing, so callers must handle a null ContentStream.
            Return Nothing
        End Function

        Public Overrides Function DeleteDocument(Optional allVersions As Boolean = True) As Exception
            Return New NotImplementedException()
        End Function

        Public Overrides Function DeleteDocument(ByRef detail As ResourceInfo) As Exception
            Return New NotImplementedException()
        End Function

        Public Overrides Function GetContentStream(Of TStream As Stream)(streamFactory As Func(Of TStream)) As ContentStream
            ' The stream factory is ignored, and the result is the same empty object that
            ' GetObject builds.
            Return GetObject()
        End Function

        Protected Friend Overrides Function GetContentStreamLength() As Long
            Return 0L
        End Function

        Public Overrides Function GetObject() As ContentStream
            ' Each call returns an empty stream positioned at the initial chunk with length 0. It
            ' also carries a fresh transfer ticket: a new GUID formatted "N", which is 32 hex
            ' digits without hyphens.
            Return New ContentStream() With {.ChunkOffset = 0L,
                                             .ChunkPosition = enumChunkPosition.Initial,
                                             .Detail = _detail,
                                             .StreamLength = 0L,
                                             .TransferTicket = Guid.NewGuid().ToString("N")}
        End Function

        Public Overrides Function SetContentStream(content As Stream) As ContentStream
            Return New NotImplementedException()
        End Function

    End Class

    ''' <summary>
    ''' Only DoEvents is added here, and it processes pending Windows Forms messages; all forwarding
    ''' behaviour comes from UIResourceProvider.
    ''' </summary>
    Private Class WinFormsResourceProvider
        Inherits UIResourceProvider

        Public Sub New(detail As ResourceInfo, storageItem As StorageInfo.StorageItem, userId As String, innerResourceProvider As ResourceProviderImpl)
            MyBase.New(detail, storageItem, userId, innerResourceProvider)
        End Sub

        Protected Overrides Sub DoEvents()
            Windows.Forms.Application.DoEvents()
        End Sub

    End Class

    Partial Private Class WordPressResourceProvider
        Inherits ResourceProviderImpl
        Implements IWordPressResourceProvider

        Private ReadOnly _wordPressClient As WordPressClient
        ''' <summary>
        ''' The nullable type lets this field hold Nothing as well as any enumPrivateWorkingCopy
        ''' value.
        ''' </summary>
        Private _isPrivateWorkingCopy As enumPrivateWorkingCopy?

        Public Sub New(detail As ResourceInfo, storageItem As StorageInfo.StorageItem, wordPressClient As WordPressClient)
            ' userId is read from the client's UserName, so passing a Nothing client fails here
            ' with a NullReferenceException before the field is assigned.
            MyBase.New(detail, storageItem, wordPressClient.UserName)
            _wordPressClient = wordPressClient
        End Sub

#Region "Save"

        Public Overrides Function CancelCheckOut() As ContentStream
            ' CBool treats any nonzero enumPrivateWorkingCopy as checked out. Zero returns the
            ' error result without contacting WordPress.
            If Not CBool(IsPrivateWorkingCopy) Then
                Return New ContentStream.ContentStreamException("Not checked out.")
            End If

            ' Task.Run moves the async work to a thread-pool thread, so blocking on Result does
            ' not wait on a continuation tied to the caller's synchronization context. Any failure
            ' surfaces from Result as an AggregateException.
            Return Task.Run(Function() As Task(Of ContentStream)
                                Return CancelCheckOutAsync()
                            End Function).Result
        End Function

        Public Overrides Function CheckIn(major As Boolean, Optional checkinComment As String = Nothing) As ContentStream
            If Not CBool(IsPrivateWorkingCopy) Then
                Return New ContentStream.ContentStreamException("Not checked out.")
            End If

            Return Task.Run(Function() As Task(Of ContentStream)
                                Return CheckInAsync()
                            End Function).Result
        End Function

        Protected Friend Overrides Function CreateDocumentCore(Optional content As Stream = Nothing) As ContentStream
            Dim entity As WordPressEntities = WordPressEntities.Deserialize(content)
            If entity Is Nothing Then
                ' When the stream does not deserialize to an entity, a draft Post is created
                ' instead, with placeholder title and content and DateTime.MinValue as its date.
                entity = New WordPressEntities.Post(WordPressEntities.enumPostType.Post, "Letter", "NewTitle", "NewContent", WordPressEntities.enumStatus.Draft, DateTime.MinValue, Nothing, Nothing)
            End If

            ' The entity is captured by the lambda and created synchronously through the same
            ' Task.Run blocking pattern.
            Return Task.Run(Function() CreateDocumentAsync(entity)).Result
        End Function

        Public Overrides Function DeleteDocument(Optional allVersions As Boolean = True) As Exception
            Return Task.Run(Function() DeleteDocumentAsync(allVersions)).Result
        End Function

        Public Overrides Function GetContentStream(Of TStream As Stream)(streamFactory As Func(Of TStream)) As ContentStream
            Dim entityType As WordPressEntities.enumEntityType = WordPressEntities.GetEntityTypeFromTelteRiaId(_detail.OriginalObjectId)
            ' The private working copy id is used only when all three conditions hold: the
            ' provider is checked out, the detail names the version series, and the entity is a
            ' Post. For example, a checked-out Post addressed by its series id reads the working
            ' copy, while a media item always reads OriginalObjectId.
            Dim entityId As String = If(IsCheckedOut AndAlso _detail.IsVersionSeriesId AndAlso entityType = WordPressEntities.enumEntityType.Post, Me.GetPrivateWorkingCopyId(), _detail.OriginalObjectId)
            Return Task.Run(Function() GetContentStreamAsync(entityType, entityId, streamFactory)).Result
        End Function

        Protected Friend Overrides Function GetContentStreamLength() As Long
            Dim content As ContentStream = GetContentStream()
            ' A ContentStream without content reports length 0 instead of failing on
            ' Content.Length.
            Return If(content.Content Is Nothing, 0L, content.Content.Length)
        End Function

        Public Overrides Function GetAllVersions() As ContentStream
            ' The top-level result is read through a copy of the detail made with no overridden
            ' values.
            Dim result = GetObject(_detail.Copy(Nothing))

            ' A stack is used so the versions come out in the reverse of their push order.
            Dim detailStack As New Stack(Of ResourceInfo)()
            Dim detail As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
            detail.Add("isVersionSeriesId", False)
            ' The entry with isVersionSeriesId False is always pushed, and GetObject resolves it
            ' to OriginalObjectId.
            detailStack.Push(_detail.Copy(detail))

            ' IsPrivateWorkingCopy converts to Boolean here. A nonzero value pushes a second copy
            ' with the flag set, reusing the same dictionary with only that key changed; GetObject
            ' may resolve this copy to the working copy id.
            If IsPrivateWorkingCopy Then
                detail("isVersionSeriesId") = True
                detailStack.Push(_detail.Copy(detail))
            End If

            Dim count As Integer = detailStack.Count
            ' The array is sized from the stack, so it holds exactly one or two entries.
            Dim versions = CType(Array.CreateInstance(GetType(ContentStream), count), ContentStream())
            Dim getContentStream As Func(Of ResourceInfo, ContentStream) = Function(resourceInfo As ResourceInfo)
                                                                               Return GetObject(resourceInfo)
                                                                           End Function
            For n = 0 To count - 1
                ' Popping fills the array last-pushed first. With a working copy, versions(0) is
                ' the series entry and versions(1) the non-series entry. Without one, the array
                ' holds only the non-series entry.
                versions(n) = getContentStream(detailStack.Pop())
            Next
            result.AllVersions = versions

            Return result
        End Function

        Public Overrides Function GetObject() As ContentStream
            Return GetObject(_detail)
        End Function

        Private Overloads Function GetObject(detail As ResourceInfo) As ContentStream
            Dim entityType As WordPressEntities.enumEntityType = WordPressEntities.GetEntityTypeFromTelteRiaId(detail.OriginalObjectId)
            ' This applies the same id selection as GetContentStream, but to the given detail and
            ' with no stream factory.
            Dim entityId As String = If(IsCheckedOut AndAlso detail.IsVersionSeriesId AndAlso entityType = WordPressEntities.enumEntityType.Post, Me.GetPrivateWorkingCopyId(), detail.OriginalObjectId)
            Return Task.Run(Function() GetContentStreamAsync(entityType, entityId)).Result
        End Function

        Public Overrides Function SetContentStream(content As Stream) As ContentStream
            Dim newEntity As WordPressEntities = WordPressEntities.Deserialize(content)
            If newEntity Is Nothing Then
                ' Content that does not deserialize to a known entity is rejected before any
                ' upload is attempted.
                Return New ContentStream.ContentStreamException("Unsupported stream.")
            End If

            ' String.Equals compares ordinally and case-sensitively, so ids that differ only in
            ' case are rejected. The check keeps an upload from being written to an entity other
            ' than the one this provider was opened on.
            If String.Equals(_detail.OriginalObjectId, newEntity.TelteRiaId) = False Then
                Return New ContentStream.ContentStreamException("TelteRiaId does not match.")
            End If

            Return Task.Run(Function() SetContentStreamAsyncTask(newEntity)).Result
        End Function

        Private Function SetContentStreamAsyncTask(entity As WordPressEntities) As Task(Of ContentStream)
            ' Any entity that is not a MediaItem is cast to Post, so a third entity type would
            ' throw an InvalidCastException here.
            If TypeOf entity Is WordPressEntities.MediaItem Then
                Return SetContentStreamAsync(CType(entity, WordPressEntities.MediaItem))
            End If

            Return SetContentStreamAsync(CType(entity, WordPressEntities.Post))
        End Function

        Public Function GetSaveLink(clientId As String, telteriaId As String, expiryHours As Integer) As Response(Of String) Implements IWordPressResourceProvider.GetSaveLink
            ' Save links are requested and deleted synchronously with the same Task.Run blocking
            ' pattern, and the arguments are passed through unchanged.
            Return Task.Run(Function() GetSaveLinkAsync(clientId, telteriaId, expiryHours)).Result
        End Function

        Public Function DeleteSaveLink(savelinkId As String) As Response(Of Boolean) Implements IWordPressResourceProvider.DeleteSaveLink
            Return Task.Run(Function() DeleteSaveLinkAsync(savelinkId)).Result
        End Function

#End Region

#Region "GetVersion"

        ''' <summary>
        ''' Builds a new Content from another's raw and rendered text, choosing the constructor by
        ''' which parts are present.
        ''' </summary>
        Private Shared Function Copy(content As WordPressPCL.Models.Content) As WordPressPCL.Models.Content
            Dim raw As String = If(content Is Nothing, Nothing, content.Raw)
            Dim rendered As String = If(content Is Nothing, Nothing, content.Rendered)
            ' A Nothing source leaves both parts Nothing and takes this branch, giving a Content
            ' built from Nothing. For example, raw "x" with rendered Nothing skips this branch and
            ' goes to the one-argument constructor with "x".
            If raw Is Nothing Then
                Return New WordPressPCL.Models.Content(rendered)
            ElseIf rendered Is Nothing Then
                Return New WordPressPCL.Models.Content(raw)
            End If

            ' The two-argument constructor is reached only when both parts are present.
            Return New WordPressPCL.Models.Content(raw, rendered)
        End Function

#End Region

    End Class

End Class

End Namespace
