' Exposes the nested FileActions operations on a document store in three layers: check-in and
' check-out, create, delete, renditions, private working copies and content retrieval. Begin
' methods wrap a synchronous call in a lambda and hand it to BeginAsyncRequest together with the
' callback and state. End methods cast the IAsyncResult back to the result type the matching Begin
' produced and unwrap its Target. The synchronous overloads without a request token are sealed
' overrides of the base contract; each forwards Nothing as the token to an overridable overload,
' which calls the matching Core method. The path-based content and rendition helpers open a target
' file, download into it, and keep the file only if the result's content is that very stream.
Imports System.Runtime.CompilerServices

Namespace Communication

    Partial Public Class ThinClient
        Implements IDisposable

        ' --- Sub-Class FileActions ---
        Partial Public MustInherit Class FileActions
            Inherits Global.Lib02.Communication.FileActions

#Region "BeginX"

            ''' <summary>
            ''' No type argument is given here, so BeginAsyncRequest infers it from what
            ''' GetRenditions returns. The lambda captures the parameters and runs later, so
            ''' GetRenditions executes asynchronously and not on the caller's thread. Read the
            ''' outcome with EndGetRenditions.
            ''' </summary>
            Function BeginGetRenditions(objectTypeId As ObjectTypeId, objectId As String, renditionFilter As String, Optional maxItems As Long? = Nothing, Optional skipCount As Long? = Nothing, Optional requestToken As RequestToken = Nothing, Optional callback As AsyncCallback = Nothing, Optional asyncState As Object = Nothing) As IAsyncResult
                Return BeginAsyncRequest(Function() GetRenditions(objectTypeId, objectId, renditionFilter, maxItems, skipCount, requestToken), callback, asyncState)
            End Function

            ''' <summary>
            ''' The type argument Boolean is explicit, so the resulting handle is an AsyncResult(Of
            ''' Boolean). That is the type EndIsPrivateWorkingCopy casts to; ending with another End
            ''' method fails its cast and yields a default value.
            ''' </summary>
            Function BeginIsPrivateWorkingCopy(info As IO.ResourceInfo, Optional requestToken As RequestToken = Nothing, Optional callback As AsyncCallback = Nothing, Optional asyncState As Object = Nothing) As IAsyncResult
                Return BeginAsyncRequest(Of Boolean)(Function() IsPrivateWorkingCopy(info, requestToken), callback, asyncState)
            End Function

            ''' <summary>
            ''' This is the id-based twin of the ResourceInfo overload above and produces the same
            ''' Boolean handle type. Pair it with EndIsPrivateWorkingCopy.
            ''' </summary>
            Function BeginIsPrivateWorkingCopy(objectTypeId As ObjectTypeId, objectId As String, Optional requestToken As RequestToken = Nothing, Optional callback As AsyncCallback = Nothing, Optional asyncState As Object = Nothing) As IAsyncResult
                Return BeginAsyncRequest(Of Boolean)(Function() IsPrivateWorkingCopy(objectTypeId, objectId, requestToken), callback, asyncState)
            End Function

            ''' <summary>
            ''' The Refresh variant also yields an AsyncResult(Of Boolean).
            ''' EndRefreshIsPrivateWorkingCopy reads it the same way EndIsPrivateWorkingCopy does.
            ''' </summary>
            Function BeginRefreshIsPrivateWorkingCopy(info As IO.ResourceInfo, Optional requestToken As RequestToken = Nothing, Optional callback As AsyncCallback = Nothing, Optional asyncState As Object = Nothing) As IAsyncResult
                Return BeginAsyncRequest(Of Boolean)(Function() RefreshIsPrivateWorkingCopy(info, requestToken), callback, asyncState)
            End Function

            Function BeginRefreshIsPrivateWorkingCopy(objectTypeId As ObjectTypeId, objectId As String, Optional requestToken As RequestToken = Nothing, Optional callback As AsyncCallback = Nothing, Optional asyncState As Object = Nothing) As IAsyncResult
                Return BeginAsyncRequest(Of Boolean)(Function() RefreshIsPrivateWorkingCopy(objectTypeId, objectId, requestToken), callback, asyncState)
            End Function

            ''' <summary>
            ''' RenameResource runs inside the deferred lambda with the captured name and token. Its
            ''' Boolean result is read back by EndRenameResource.
            ''' </summary>
            Function BeginRenameResource(info As IO.ResourceInfo, name As String, Optional requestToken As RequestToken = Nothing, Optional callback As AsyncCallback = Nothing, Optional asyncState As Object = Nothing) As IAsyncResult
                Return BeginAsyncRequest(Of Boolean)(Function() RenameResource(info, name, requestToken), callback, asyncState)
            End Function

            Function BeginRenameResource(objectTypeId As ObjectTypeId, objectId As String, name As String, Optional requestToken As RequestToken = Nothing, Optional callback As AsyncCallback = Nothing, Optional asyncState As Object = Nothing) As IAsyncResult
                Return BeginAsyncRequest(Of Boolean)(Function() RenameResource(objectTypeId, objectId, name, requestToken), callback, asyncState)
            End Function

            ''' <summary>
            ''' The database reader and writer delegates are passed through unchanged to
            ''' SetContentStream. They are only invoked when the queued work runs. Neither they nor
            ''' the content stream should be released before End is called.
            ''' </summary>
            Function BeginSetContentStream(info As IO.ResourceInfo, content As System.IO.Stream, Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing, Optional callback As AsyncCallback = Nothing, Optional asyncState As Object = Nothing) As IAsyncResult
                Return BeginAsyncRequest(Function() SetContentStream(info, content, dbObjectReader, dbObjectWriter, requestToken), callback, asyncState)
            End Function

            ''' <summary>
            ''' The parameter type ObjectTypeId.Resource sets this overload apart from the
            ''' PredefinedFolder one below. It addresses an existing object by id and accepts the
            ''' database delegates.
            ''' </summary>
            Function BeginSetContentStream(objectTypeId As ObjectTypeId.Resource, objectId As String, content As System.IO.Stream, Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing, Optional callback As AsyncCallback = Nothing, Optional asyncState As Object = Nothing) As IAsyncResult
                Return BeginAsyncRequest(Function() SetContentStream(objectTypeId, objectId, content, dbObjectReader, dbObjectWriter, requestToken), callback, asyncState)
            End Function

            ''' <summary>
            ''' This predefined-folder overload addresses content by fileName and takes no database
            ''' reader or writer. The result is read with EndSetContentStream.
            ''' </summary>
            Function BeginSetContentStream(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, content As System.IO.Stream, Optional requestToken As RequestToken = Nothing, Optional callback As AsyncCallback = Nothing, Optional asyncState As Object = Nothing) As IAsyncResult
                Return BeginAsyncRequest(Function() SetContentStream(objectTypeId, fileName, content, requestToken), callback, asyncState)
            End Function

#End Region

#Region "EndX"
            ''' <summary>
            ''' Cancelling a check-out produces a content stream, so this method reuses the shared
            ''' EndGenContentStream unwrapper.
            ''' </summary>
            Function EndCancelCheckOut(ar As IAsyncResult) As IO.ContentStream
                Return EndGenContentStream(ar)
            End Function

            Function EndCheckIn(ar As IAsyncResult) As IO.ContentStream
                Return EndGenContentStream(ar)
            End Function

            ''' <summary>
            ''' A handle of another type or an empty result returns False instead of throwing.
            ''' Callers therefore cannot tell a mismatched handle from a check-out that reported
            ''' False.
            ''' </summary>
            Function EndCheckOut(ar As IAsyncResult) As Common.Generic.Response(Of Boolean)
                Dim asyncResult = TryCast(ar, AsyncResult(Of Common.Generic.Response(Of Boolean)))
                If asyncResult Is Nothing OrElse asyncResult.Result Is Nothing Then Return False
                Return asyncResult.Result.Target
            End Function

            Function EndCreate(ar As IAsyncResult) As IO.ContentStream
                Return EndGenContentStream(ar)
            End Function

            ''' <summary>
            ''' Delete reports problems as a returned Exception and does not throw them. A Nothing
            ''' result here means either that no exception was reported or that the handle was not
            ''' an AsyncResult(Of Exception).
            ''' </summary>
            Function EndDelete(ar As IAsyncResult) As Exception
                Dim asyncResult = TryCast(ar, AsyncResult(Of Exception))
                If asyncResult Is Nothing OrElse asyncResult.Result Is Nothing OrElse asyncResult.Result.IsNull Then Return Nothing
                Return asyncResult.Result.Target
            End Function

            ''' <summary>
            ''' This is the unwrapper shared by every End method that yields a content stream. It
            ''' needs an AsyncGenContentStreamResult whose Result is non-null and not IsNull; any
            ''' other case returns Nothing, so callers must null-check.
            ''' </summary>
            Private Function EndGenContentStream(ar As IAsyncResult) As IO.ContentStream
                Dim asyncResult = TryCast(ar, AsyncGenContentStreamResult)
                If asyncResult Is Nothing OrElse asyncResult.Result Is Nothing OrElse asyncResult.Result.IsNull Then Return Nothing
                Return asyncResult.Result.Target
            End Function

            Function EndGetAllVersions(ar As IAsyncResult) As IO.ContentStream
                Return EndGenContentStream(ar)
            End Function

            Function EndGetContentStream(ar As IAsyncResult) As IO.ContentStream
                Return EndGenContentStream(ar)
            End Function

            Function EndGetObject(ar As IAsyncResult) As IO.ContentStream
                Return EndGenContentStream(ar)
            End Function

            Function EndGetRendition(ar As IAsyncResult) As IO.ContentStream
                Return EndGenContentStream(ar)
            End Function

            Function EndGetRenditions(ar As IAsyncResult) As IO.ContentStream
                Return EndGenContentStream(ar)
            End Function

            ''' <summary>
            ''' AndAlso short-circuits, so Target is only read once the cast and Result have both
            ''' been checked. A wrong handle type therefore returns False without an exception.
            ''' </summary>
            Function EndIsPrivateWorkingCopy(ar As IAsyncResult) As Boolean
                Dim asyncResult = TryCast(ar, AsyncResult(Of Boolean))
                Return asyncResult IsNot Nothing AndAlso asyncResult.Result IsNot Nothing AndAlso asyncResult.Result.Target
            End Function

            ''' <summary>
            ''' This reads the same AsyncResult(Of Boolean) shape as EndIsPrivateWorkingCopy. It
            ''' only differs in which Begin method is expected to have produced the handle.
            ''' </summary>
            Function EndRefreshIsPrivateWorkingCopy(ar As IAsyncResult) As Boolean

                Dim asyncResult = TryCast(ar, AsyncResult(Of Boolean))
                Return asyncResult IsNot Nothing AndAlso asyncResult.Result IsNot Nothing AndAlso asyncResult.Result.Target
            End Function

            ''' <summary>
            ''' A False result covers both a rename that reported failure and a handle that was not
            ''' produced by BeginRenameResource.
            ''' </summary>
            Function EndRenameResource(ar As IAsyncResult) As Boolean
                Dim asyncResult = TryCast(ar, AsyncResult(Of Boolean))
                Return asyncResult IsNot Nothing AndAlso asyncResult.Result IsNot Nothing AndAlso asyncResult.Result.Target
            End Function

            Function EndSetContentStream(ar As IAsyncResult) As IO.ContentStream
                Return EndGenContentStream(ar)
            End Function

#End Region

#Region "XXX: Sync methods -> async pattern"

            ''' <summary>
            ''' This sealed override fixes the base contract to delegate to the token-taking
            ''' overload. Subclasses customise behaviour there or in CancelCheckOutCore, not here.
            ''' </summary>
            Public NotOverridable Overrides Function CancelCheckOut(detail As IO.ResourceInfo) As IO.ContentStream
                Return CancelCheckOut(detail, Nothing)
            End Function

            ''' <summary>
            ''' This is the extension point. Overriding it changes the behaviour of both the sealed
            ''' overload and any caller that passes a token.
            ''' </summary>
            Public Overridable Overloads Function CancelCheckOut(detail As IO.ResourceInfo, requestToken As RequestToken) As IO.ContentStream
                Return CancelCheckOutCore(detail, requestToken)
            End Function

            Public NotOverridable Overrides Function CancelCheckOut(objectTypeId As ObjectTypeId, objectId As String) As IO.ContentStream
                Return CancelCheckOut(objectTypeId, objectId, Nothing)
            End Function

            ''' <summary>
            ''' Same layering for the id-based form: the token overload forwards straight to
            ''' CancelCheckOutCore.
            ''' </summary>
            Public Overridable Overloads Function CancelCheckOut(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As IO.ContentStream
                Return CancelCheckOutCore(objectTypeId, objectId, requestToken)
            End Function


            ''' <summary>
            ''' The major flag and checkInComment pass unchanged through to CheckInCore. Only the
            ''' request token is defaulted, to Nothing.
            ''' </summary>
            Public NotOverridable Overrides Function CheckIn(detail As IO.ResourceInfo, major As Boolean, checkInComment As String) As IO.ContentStream
                Return CheckIn(detail, major, checkInComment, Nothing)
            End Function

            Public Overridable Overloads Function CheckIn(detail As IO.ResourceInfo, major As Boolean, checkInComment As String, requestToken As RequestToken) As IO.ContentStream
                Return CheckInCore(detail, major, checkInComment, requestToken)
            End Function

            Public NotOverridable Overrides Function CheckIn(objectTypeId As ObjectTypeId, objectId As String, major As Boolean, checkInComment As String) As IO.ContentStream
                Return CheckIn(objectTypeId, objectId, major, checkInComment, Nothing)
            End Function

            Public Overridable Overloads Function CheckIn(objectTypeId As ObjectTypeId, objectId As String, major As Boolean, checkInComment As String, requestToken As RequestToken) As IO.ContentStream
                Return CheckInCore(objectTypeId, objectId, major, checkInComment, requestToken)
            End Function


            ''' <summary>
            ''' CheckOut returns a Response(Of Boolean) rather than a content stream. Its
            ''' asynchronous result is therefore read with EndCheckOut and not with
            ''' EndGenContentStream.
            ''' </summary>
            Public NotOverridable Overrides Function CheckOut(detail As IO.ResourceInfo) As Common.Generic.Response(Of Boolean)
                Return CheckOut(detail, Nothing)
            End Function

            Public Overridable Overloads Function CheckOut(detail As IO.ResourceInfo, requestToken As RequestToken) As Common.Generic.Response(Of Boolean)
                Return CheckOutCore(detail, requestToken)
            End Function

            Public NotOverridable Overrides Function CheckOut(objectTypeId As ObjectTypeId, objectId As String) As Common.Generic.Response(Of Boolean)
                Return CheckOut(objectTypeId, objectId, Nothing)
            End Function

            Public Overridable Overloads Function CheckOut(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As Common.Generic.Response(Of Boolean)
                Return CheckOutCore(objectTypeId, objectId, requestToken)
            End Function


            ''' <summary>
            ''' The sealed base overload supplies Nothing for the database reader, the writer and
            ''' the token. Content may also be Nothing, which creates the resource without a body
            ''' stream.
            ''' </summary>
            Public NotOverridable Overrides Function Create(detail As IO.ResourceInfo, Optional content As System.IO.Stream = Nothing) As IO.ContentStream
                Return Create(detail, content, Nothing, Nothing, Nothing)
            End Function

            ''' <summary>
            ''' All Create paths that take a ResourceInfo, including the convenience overloads
            ''' below, end here before reaching CreateCore.
            ''' </summary>
            Public Overridable Overloads Function Create(detail As IO.ResourceInfo, Optional content As System.IO.Stream = Nothing, Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return CreateCore(detail, content, dbObjectReader, dbObjectWriter, requestToken)
            End Function

            Public NotOverridable Overrides Function Create(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, Optional content As System.IO.Stream = Nothing) As IO.ContentStream
                Return Create(objectTypeId, fileName, content, Nothing)
            End Function

            ''' <summary>
            ''' The predefined-folder form identifies the target by fileName. It never takes
            ''' database delegates, matching the BeginSetContentStream overload for folders.
            ''' </summary>
            Public Overridable Overloads Function Create(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, Optional content As System.IO.Stream = Nothing, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return CreateCore(objectTypeId, fileName, content, requestToken)
            End Function


            ''' <summary>
            ''' Builds a ResourceInfo from the owner identity's Firm, uses objectTypeId.ToString()
            ''' as the type text, and fills the remaining slots with Nothing and False. It then goes
            ''' through the overridable Create, so overrides of that method also apply to this
            ''' shortcut.
            ''' </summary>
            Public Overloads Function Create(objectTypeId As ObjectTypeId, name As String, lan As String, storage As String, container As String, mimeType As String, Optional content As System.IO.Stream = Nothing, Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return Create(New IO.ResourceInfo(Owner._identity.Firm, objectTypeId.ToString(), Nothing, Nothing, Nothing, False, name, lan, storage, container, mimeType), content, dbObjectReader, dbObjectWriter, requestToken)
            End Function

            ''' <summary>
            ''' Same as the overload above, but uses the longer ResourceInfo constructor to pass
            ''' isNewDocument plus one more Nothing argument. The result still funnels through the
            ''' overridable Create.
            ''' </summary>
            Public Overloads Function Create(objectTypeId As ObjectTypeId, name As String, lan As String, storage As String, container As String, mimeType As String, isNewDocument As Boolean, Optional content As System.IO.Stream = Nothing, Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return Create(New IO.ResourceInfo(Owner._identity.Firm, objectTypeId.ToString(), Nothing, Nothing, Nothing, False, name, lan, storage, container, mimeType, isNewDocument, Nothing), content, dbObjectReader, dbObjectWriter, requestToken)
            End Function


            ''' <summary>
            ''' allVersions defaults to True, so a call that only names the resource targets every
            ''' version.
            ''' </summary>
            Public NotOverridable Overrides Function Delete(detail As IO.ResourceInfo, Optional allVersions As Boolean = True) As Exception
                Return Delete(detail, allVersions, Nothing)
            End Function

            ''' <summary>
            ''' Here allVersions is required and only the token is optional. That avoids ambiguity
            ''' with the sealed overload, which has no token parameter.
            ''' </summary>
            Public Overridable Overloads Function Delete(detail As IO.ResourceInfo, allVersions As Boolean, Optional requestToken As RequestToken = Nothing) As Exception
                Return DeleteCore(detail, allVersions, requestToken)
            End Function

            Public NotOverridable Overrides Function Delete(objectTypeId As ObjectTypeId, objectId As String, Optional allVersions As Boolean = True) As Exception
                Return Delete(objectTypeId, objectId, allVersions, Nothing)
            End Function

            Public Overridable Overloads Function Delete(objectTypeId As ObjectTypeId, objectId As String, allVersions As Boolean, Optional requestToken As RequestToken = Nothing) As Exception
                Return DeleteCore(objectTypeId, objectId, allVersions, requestToken)
            End Function

            ''' <summary>
            ''' This overload of FinalizeMovement takes a success flag; the other takes a check-in
            ''' comment. Both sealed forms forward a Nothing token.
            ''' </summary>
            Protected Friend NotOverridable Overrides Function FinalizeMovement(detail As IO.ResourceInfo, success As Boolean) As IO.ContentStream
                Return FinalizeMovement(detail, success, Nothing)
            End Function

            Protected Friend NotOverridable Overrides Function FinalizeMovement(detail As IO.ResourceInfo, checkinComment As String) As IO.ContentStream
                Return FinalizeMovement(detail, checkinComment, Nothing)
            End Function


            ''' <summary>
            ''' The success path passes no comment to FinalizeMovementCore.
            ''' </summary>
            Protected Friend Overridable Overloads Function FinalizeMovement(detail As IO.ResourceInfo, success As Boolean, requestToken As RequestToken) As IO.ContentStream
                Return FinalizeMovementCore(detail, success, Nothing, requestToken)
            End Function

            ''' <summary>
            ''' Supplying a comment implies success: this path always passes True together with the
            ''' comment.
            ''' </summary>
            Protected Friend Overridable Overloads Function FinalizeMovement(detail As IO.ResourceInfo, checkinComment As String, requestToken As RequestToken) As IO.ContentStream
                Return FinalizeMovementCore(detail, True, checkinComment, requestToken)
            End Function


            ''' <summary>
            ''' GetAllVersions follows the same sealed-to-overridable-to-Core chain as the other
            ''' operations.
            ''' </summary>
            Public NotOverridable Overrides Function GetAllVersions(detail As IO.ResourceInfo) As IO.ContentStream
                Return GetAllVersions(detail, Nothing)
            End Function

            Public Overridable Overloads Function GetAllVersions(detail As IO.ResourceInfo, requestToken As RequestToken) As IO.ContentStream
                Return GetAllVersionsCore(detail, requestToken)
            End Function

            Public NotOverridable Overrides Function GetAllVersions(objectTypeId As ObjectTypeId, objectId As String) As IO.ContentStream
                Return GetAllVersions(objectTypeId, objectId, Nothing)
            End Function

            Public Overridable Overloads Function GetAllVersions(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As IO.ContentStream
                Return GetAllVersionsCore(objectTypeId, objectId, requestToken)
            End Function


            ''' <summary>
            ''' Without a factory, content is buffered into a new MemoryStream. Large objects are
            ''' therefore held entirely in memory; use the generic overload or the path overload to
            ''' stream elsewhere.
            ''' </summary>
            Public Overloads Function GetContentStream(detail As IO.ResourceInfo, Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return GetContentStream(Of System.IO.MemoryStream)(detail, Function() New System.IO.MemoryStream(), dbObjectReader, dbObjectWriter, requestToken)
            End Function

            ''' <summary>
            ''' The sealed generic overload forwards the caller's factory with Nothing for both
            ''' database delegates and the token.
            ''' </summary>
            Public NotOverridable Overrides Overloads Function GetContentStream(Of TStream As System.IO.Stream)(detail As IO.ResourceInfo, streamFactory As Func(Of TStream)) As IO.ContentStream
                Return GetContentStream(detail, streamFactory, Nothing, Nothing, Nothing)
            End Function

            ''' <summary>
            ''' Each caller-supplied factory reaches GetContentStreamCore from here. The factory
            ''' decides which stream type the returned content uses.
            ''' </summary>
            Public Overridable Overloads Function GetContentStream(Of TStream As System.IO.Stream)(detail As IO.ResourceInfo, streamFactory As Func(Of TStream), Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return GetContentStreamCore(detail, streamFactory, dbObjectReader, dbObjectWriter, requestToken)
            End Function

            ''' <summary>
            ''' This is the id-based counterpart of the MemoryStream default above.
            ''' </summary>
            Public Overloads Function GetContentStream(objectTypeId As ObjectTypeId, objectId As String, Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return GetContentStream(Of System.IO.MemoryStream)(objectTypeId, objectId, Function() New System.IO.MemoryStream(), dbObjectReader, dbObjectWriter, requestToken)
            End Function

            Public NotOverridable Overrides Overloads Function GetContentStream(Of TStream As System.IO.Stream)(objectTypeId As ObjectTypeId, objectId As String, streamFactory As Func(Of TStream)) As IO.ContentStream
                Return GetContentStream(objectTypeId, objectId, streamFactory, Nothing, Nothing, Nothing)
            End Function

            ''' <summary>
            ''' targetPath selects the file-backed helper below instead of a stream factory.
            ''' </summary>
            Public Overridable Overloads Function GetContentStream(objectTypeId As ObjectTypeId, objectId As String, targetPath As String, Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return GetContentStreamCore(objectTypeId, objectId, targetPath, dbObjectReader, dbObjectWriter, requestToken)
            End Function

            Public Overridable Overloads Function GetContentStream(Of TStream As System.IO.Stream)(objectTypeId As ObjectTypeId, objectId As String, streamFactory As Func(Of TStream), Optional dbObjectReader As Func(Of Byte()) = Nothing, Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return GetContentStreamCore(objectTypeId, objectId, streamFactory, dbObjectReader, dbObjectWriter, requestToken)
            End Function


            ''' <summary>
            ''' Downloads into a file at targetPath by passing GetContentStreamCore a factory that
            ''' always returns the one FileStream opened here. After the call it checks whether the
            ''' result actually carries that stream.
            ''' </summary>
            Protected Function GetContentStreamCore(objectTypeId As ObjectTypeId, objectId As String,
                                                    targetPath As String, Optional dbObjectReader As Func(Of Byte()) = Nothing,
                                                    Optional dbObjectWriter As Action(Of Byte()) = Nothing, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                ' This stays Nothing until CreateFile succeeds, so the catch block can tell
                ' whether there is a file to hand to Delete.
                Dim dest As System.IO.FileStream = Nothing

                ' targetPath is validated before any file is created. A failure comes back as the
                ' method's result instead of being thrown.
                Dim v = VerifyArguments(NameOf(GetContentStream), {CParam(NameOf(targetPath), targetPath)})
                If v.HasFailure Then Return v.Failure

                Try
                    dest = CreateFile(targetPath)
                    ' The factory ignores how often it is called and returns the same dest each
                    ' time. The core writes into the file just created rather than into a new
                    ' stream.
                    Dim result = GetContentStreamCore(Of System.IO.FileStream)(objectTypeId, objectId, Function() dest, dbObjectReader, dbObjectWriter, requestToken)
                    ' Reference equality tells whether the download landed in dest. If it did, the
                    ' stream is flushed but left open, because it is handed back as result.Content
                    ' and the caller owns it.
                    If result.Content Is dest Then
                        dest.Flush()
                    Else
                        ' When the result does not hold dest, for example when it carries a
                        ' failure, the unused file is passed to Delete.
                        Delete(dest)
                    End If
                    Return result
                Catch ex As Exception
                    If dest IsNot Nothing Then Delete(dest)
                    Return ex
                End Try
            End Function


            ''' <summary>
            ''' GetObject takes no stream factory, unlike GetContentStream; it only routes the token
            ''' through to GetObjectCore.
            ''' </summary>
            Public NotOverridable Overrides Function GetObject(detail As IO.ResourceInfo) As IO.ContentStream
                Return GetObject(detail, Nothing)
            End Function

            Public Overridable Overloads Function GetObject(detail As IO.ResourceInfo, requestToken As RequestToken) As IO.ContentStream
                Return GetObjectCore(detail, requestToken)
            End Function

            Public NotOverridable Overrides Function GetObject(objectTypeId As ObjectTypeId, objectId As String) As IO.ContentStream
                Return GetObject(objectTypeId, objectId, Nothing)
            End Function

            Public Overridable Overloads Function GetObject(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As IO.ContentStream
                Return GetObjectCore(objectTypeId, objectId, requestToken)
            End Function


            ''' <summary>
            ''' Renditions default to an in-memory buffer as well. streamId selects which rendition
            ''' stream of the resource is fetched.
            ''' </summary>
            Public Overloads Function GetRendition(detail As IO.ResourceInfo, streamId As String, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return GetRendition(Of System.IO.MemoryStream)(detail, streamId, Function() New System.IO.MemoryStream(), requestToken)
            End Function

            Public NotOverridable Overrides Overloads Function GetRendition(Of TStream As System.IO.Stream)(detail As IO.ResourceInfo, streamId As String, streamFactory As Func(Of TStream)) As IO.ContentStream
                Return GetRendition(Of TStream)(detail, streamId, streamFactory, Nothing)
            End Function

            ''' <summary>
            ''' This is the overridable step through which each ResourceInfo rendition request with
            ''' a factory reaches GetRenditionCore.
            ''' </summary>
            Public Overridable Overloads Function GetRendition(Of TStream As System.IO.Stream)(detail As IO.ResourceInfo, streamId As String, streamFactory As Func(Of TStream), requestToken As RequestToken) As IO.ContentStream
                Return GetRenditionCore(detail, streamId, streamFactory, requestToken)
            End Function


            Public Overloads Function GetRendition(objectTypeId As ObjectTypeId, objectId As String, streamId As String, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return GetRendition(Of System.IO.MemoryStream)(objectTypeId, objectId, streamId, Function() New System.IO.MemoryStream(), requestToken)
            End Function

            ''' <summary>
            ''' The path form hands off to the file-backed GetRenditionCore below, which mirrors the
            ''' content download helper.
            ''' </summary>
            Public Overridable Overloads Function GetRendition(objectTypeId As ObjectTypeId, objectId As String, streamId As String, targetPath As String, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return GetRenditionCore(objectTypeId, objectId, streamId, targetPath, requestToken)
            End Function

            Public NotOverridable Overrides Overloads Function GetRendition(Of TStream As System.IO.Stream)(objectTypeId As ObjectTypeId, objectId As String, streamId As String, streamFactory As Func(Of TStream)) As IO.ContentStream
                Return GetRendition(Of TStream)(objectTypeId, objectId, streamId, streamFactory, Nothing)
            End Function

            Public Overridable Overloads Function GetRendition(Of TStream As System.IO.Stream)(objectTypeId As ObjectTypeId, objectId As String, streamId As String, streamFactory As Func(Of TStream), requestToken As RequestToken) As IO.ContentStream
                Return GetRenditionCore(objectTypeId, objectId, streamId, streamFactory, requestToken)
            End Function


            ''' <summary>
            ''' Follows the same pattern as the file-based GetContentStreamCore: validate
            ''' targetPath, open the file, supply it through a factory that always returns it, and
            ''' keep it only if the result points back at it.
            ''' </summary>
            Protected Function GetRenditionCore(objectTypeId As ObjectTypeId, objectId As String, streamId As String,
                                                    targetPath As String, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Dim dest As System.IO.FileStream = Nothing

                ' The failure is labelled with the public method name GetRendition so the report
                ' names the API the caller used.
                Dim v = VerifyArguments(NameOf(GetRendition), {CParam(NameOf(targetPath), targetPath)})
                If v.HasFailure Then Return v.Failure

                Try
                    dest = CreateFile(targetPath)
                    Dim result = GetRenditionCore(Of System.IO.FileStream)(objectTypeId, objectId, streamId, Function() dest, requestToken)
                    ' A match means the rendition was written into dest; flushing makes the bytes
                    ' visible in the file while the stream stays open for the caller.
                    If result.Content Is dest Then
                        dest.Flush()
                    Else
                        Delete(dest)
                    End If
                    Return result
                Catch ex As Exception
                    If dest IsNot Nothing Then Delete(dest)
                    Return ex
                End Try
            End Function


            ''' <summary>
            ''' This overload without paging forwards Nothing for maxItems and skipCount, so no
            ''' explicit page size or offset is sent.
            ''' </summary>
            Public Overloads Function GetRenditions(detail As IO.ResourceInfo, renditionFilter As String) As IO.ContentStream
                Return GetRenditions(detail, renditionFilter, Nothing, Nothing, Nothing)
            End Function

            ''' <summary>
            ''' Paging values pass through untouched; for example, maxItems 10 and skipCount 20
            ''' reach GetRenditionsCore as 10 and 20. Only the token is defaulted.
            ''' </summary>
            Public NotOverridable Overrides Overloads Function GetRenditions(detail As IO.ResourceInfo, renditionFilter As String, Optional maxItems As Long? = Nothing, Optional skipCount As Long? = Nothing) As IO.ContentStream
                Return GetRenditions(detail, renditionFilter, maxItems, skipCount, Nothing)
            End Function

            ''' <summary>
            ''' This is the overridable hook for ResourceInfo-based rendition listing. The Begin
            ''' counterpart uses the id-based form.
            ''' </summary>
            Public Overridable Overloads Function GetRenditions(detail As IO.ResourceInfo, renditionFilter As String, Optional maxItems As Long? = Nothing, Optional skipCount As Long? = Nothing, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return GetRenditionsCore(detail, renditionFilter, maxItems, skipCount, requestToken)
            End Function

            Public Overloads Function GetRenditions(objectTypeId As ObjectTypeId, objectId As String, renditionFilter As String) As IO.ContentStream
                Return GetRenditions(objectTypeId, objectId, renditionFilter, Nothing, Nothing, Nothing)
            End Function

            Public NotOverridable Overrides Overloads Function GetRenditions(objectTypeId As ObjectTypeId, objectId As String, renditionFilter As String, Optional maxItems As Long? = Nothing, Optional skipCount As Long? = Nothing) As IO.ContentStream
                Return GetRenditions(objectTypeId, objectId, renditionFilter, maxItems, skipCount, Nothing)
            End Function

            ''' <summary>
            ''' This is the id-based listing that the deferred lambda in BeginGetRenditions calls.
            ''' </summary>
            Public Overridable Overloads Function GetRenditions(objectTypeId As ObjectTypeId, objectId As String, renditionFilter As String, Optional maxItems As Long? = Nothing, Optional skipCount As Long? = Nothing, Optional requestToken As RequestToken = Nothing) As IO.ContentStream
                Return GetRenditionsCore(objectTypeId, objectId, renditionFilter, maxItems, skipCount, requestToken)
            End Function


            ''' <summary>
            ''' The sealed form supplies a Nothing token; overriding the token overload changes both
            ''' paths.
            ''' </summary>
            Public NotOverridable Overrides Function IsPrivateWorkingCopy(detail As IO.ResourceInfo) As Boolean
                Return IsPrivateWorkingCopy(detail, Nothing)
            End Function

            ''' <summary>
            ''' IsPrivateWorkingCopyCore receives the caller's token unchanged.
            ''' </summary>
            Public Overridable Overloads Function IsPrivateWorkingCopy(detail As IO.ResourceInfo, requestToken As RequestToken) As Boolean
                Return IsPrivateWorkingCopyCore(detail, requestToken)
            End Function

            ''' <summary>
            ''' The id-based sealed override likewise forwards with a Nothing token.
            ''' </summary>
            Public NotOverridable Overrides Function IsPrivateWorkingCopy(objectTypeId As ObjectTypeId, objectId As String) As Boolean
                Return IsPrivateWorkingCopy(objectTypeId, objectId, Nothing)
            End Function

#End Region

        End Class


    End Class

End Namespace
