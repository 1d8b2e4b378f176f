' Moves a resource's content from one storage provider to another and supplies the base behaviour
' those providers share. PendingEndCheckOutActions.Move checks out the target when needed and
' copies the source content through an in-memory buffer. It then either commits the target and
' deletes the source at once, or, when the source is still checked out, leaves the end of the move
' to a pending-action object linked to both providers. ResourceProviderImpl keeps checkout state,
' builds ContentStream results, looks up credentials and routes generic requests over abstract
' storage operations. UIResourceProvider wraps another ResourceProviderImpl and forwards calls to
' it, running them on a thread-pool thread while the user interface thread keeps pumping events.
Imports Lib02.Common
Imports Lib02.Common.Generic
Imports PatConstants

Namespace Communication.IO


Partial Public Class ResourceProvider

    Implements IResourceProvider

    Partial Private Class PendingEndCheckOutActions

        ''' <summary>
        ''' On success, returns the ContentStream from the last write or commit. Failures detected
        ''' here are returned as values, not thrown; Exception instances become the ContentStream
        ''' result through the conversion that return type accepts. A checkout made by this call is
        ''' undone when reading or writing fails; a checkout that already existed is left in place.
        ''' </summary>
        Public Shared Function Move(source As ResourceProvider, target As ResourceProvider) As ContentStream

            ' These locals hold the current inner implementations; the fields named _innerSource
            ' and _innerTarget belong to the pending-action instances reached through source and
            ' target.
            Dim _innerSource As ResourceProviderImpl = source._innerResourceProvider
            Dim _innerTarget As ResourceProviderImpl = target._innerResourceProvider

            ' step 01: check whether a previous movement to the same target requeires to be rolled back
            If target._pendingEndCheckOutActions IsNot Nothing Then

                ' A pending action already attached to target belongs to an earlier move into it.
                ' Break must succeed before any checkout or copy happens, otherwise the move stops
                ' here.
                If Not target._pendingEndCheckOutActions.Break() Then
                    Return New Exception("Unable to rollback previous movement of target.")
                End If

            End If

            ' step 02: ensure target is checked out
            Dim checkedOutResponse As Response(Of Boolean) = If(target.IsCheckedOut, Nothing, target.QualifiedCheckOut())
            ' checkedOutResponse stays Nothing when target was already checked out, so later a
            ' non-Nothing value marks a checkout made by this call that must be undone on failure.
            If checkedOutResponse IsNot Nothing AndAlso checkedOutResponse.Failure IsNot Nothing Then
                Return checkedOutResponse.Failure
            End If

            ' step 03: 
            Dim result As ContentStream
            ' The factory hands this same MemoryStream to the source, so the whole content is held
            ' in memory between reading and writing. The Using block disposes it only after the
            ' target has consumed it.
            Using buffer = New System.IO.MemoryStream()

                result = _innerSource.GetContentStream(Function() buffer)
                ' The source side failed before target was written, so only a checkout made by
                ' this call needs undoing.
                If result Is Nothing OrElse result.Failure IsNot Nothing Then

                    If checkedOutResponse IsNot Nothing Then target.RollbackMovement()
                    ' A null result is replaced by a generic exception, so the caller always
                    ' receives a failure value.
                    Return If(result Is Nothing, New Exception("Unable to get contentstream of source."), result)

                End If

                ' Rewinding is required after the source has written; otherwise the target would
                ' read from the end of the buffer and receive no content.
                buffer.Position = 0

                result = _innerTarget.SetContentStream(buffer)
                If result Is Nothing OrElse result.Failure IsNot Nothing Then

                    ' The content could not be written, so a checkout made by this call is ended.
                    If checkedOutResponse IsNot Nothing Then _innerTarget.CancelCheckOut()
                    Return If(result Is Nothing, New Exception("Unable to set contentstream of target."), result)

                End If

            End Using

            ' Only after the content is on target does the code decide how the move ends, by the
            ' source's state: an existing pending action, no checkout on source, or an open
            ' checkout on source.
            If source._pendingEndCheckOutActions IsNot Nothing Then

                ' MoveRequired compares the pending action's source detail with the new target's
                ' detail. When it returns True, the existing action is retargeted through the
                ' Target setter, which also rolls back the move into the previous target.
                If source._pendingEndCheckOutActions._innerSource.Detail.MoveRequired(target.Detail) Then

                    ' case: same source and same target
                    ' -> just update target of pending endcheckoutaction
                    source._pendingEndCheckOutActions.Target = target

                Else

                    ' case: same source but different target
                    ' -> rollback move from source to previous target
                    source._pendingEndCheckOutActions._innerTarget.RollbackMovement()

                    ' -> decouple pending endcheckoutaction from source
                    source._pendingEndCheckOutActions.Disconnect()

                End If

            ElseIf Not source.IsCheckedOut Then

                ' case: source is not checked out
                ' -> checkin target
                result = _innerTarget.CommitMovement("direct move")
                ' -> check for error
                If result Is Nothing Then
                    ' Without a checkout on source nothing has to wait, so target is checked in
                    ' right away with the comment "direct move"; a null commit result becomes a
                    ' generic failure.
                    Return New Exception("Unable to commit movement.")
                ElseIf result.Failure IsNot Nothing Then
                    Return result
                End If

                ' -> delete source
                Dim deleteFailure As Exception = _innerSource.DeleteDocument()
                ' Source is deleted only after target has been committed, so a failed commit
                ' leaves the source intact. If deletion fails, the committed target stays and
                ' source keeps its old implementation, because the redirect below is skipped.
                If deleteFailure IsNot Nothing Then
                    Return deleteFailure
                End If

                ' -> update source to target
                source._innerResourceProvider = _innerTarget

            Else

                ' Source is still checked out, so the end of the move is deferred to a new action
                ' linking source and target. The local reference is dropped right after Connect,
                ' so the instance lives on only through what Connect links it into.
                Dim newActions As New PendingEndCheckOutActions(source, target)
                newActions.Connect()
                newActions = Nothing

            End If

            ' result holds the outcome of SetContentStream, or of CommitMovement on the
            ' direct-move path.
            Return result

        End Function

        ''' <summary>
        ''' Rolls back the previous target's movement first, while _innerTarget still refers to it,
        ''' then relinks. The old target's back-link is cleared before the new one is set, so the
        ''' link stays correct when value is the same provider as _target. Finally the source is
        ''' redirected to the new target's inner implementation.
        ''' </summary>
        Private WriteOnly Property Target As ResourceProvider
            Set(value As ResourceProvider)

                _innerTarget.RollbackMovement()

                _target._pendingEndCheckOutActions = Nothing
                _target = value
                value._pendingEndCheckOutActions = Me
                _innerTarget = value._innerResourceProvider
                _source._innerResourceProvider = _innerTarget

            End Set

        End Property

    End Class

    ''' <summary>
    ''' Base for concrete storage providers. Derived classes supply creation, deletion, reading,
    ''' writing, object info and content length; this class keeps the checkout state, builds
    ''' ContentStream results and maps generic requests onto typed members.
    ''' </summary>
    Private MustInherit Class ResourceProviderImpl

        Inherits ResourceProvider

        ''' <summary>
        ''' Detail returns this instance itself rather than a copy, so callers share it and their
        ''' changes are seen here.
        ''' </summary>
        Protected _detail As ResourceInfo
        Protected _storageItem As StorageInfo.StorageItem
        ''' <summary>
        ''' User whose stored credentials GetCredentials tries before the storage item's default
        ''' login user.
        ''' </summary>
        Protected _userId As String

        Protected Friend MustOverride Function CreateDocumentCore(Optional content As System.IO.Stream = Nothing) As ContentStream

        Public MustOverride Overrides Function DeleteDocument(Optional allVersions As Boolean = True) As Exception

        Public MustOverride Overrides Function GetContentStream(Of TStream As System.IO.Stream)(streamFactory As Func(Of TStream)) As ContentStream

        Public MustOverride Overrides Function GetObject() As ContentStream

        Public MustOverride Overrides Function SetContentStream(content As System.IO.Stream) As ContentStream

        ''' <summary>
        ''' Supplies StreamLength for each ContentStream built by EndCheckOut and GetAllVersions.
        ''' </summary>
        Protected Friend MustOverride Function GetContentStreamLength() As Long

        Protected Sub New(detail As ResourceInfo, storageItem As StorageInfo.StorageItem, userId As String)

            _detail = detail
            _storageItem = storageItem
            _userId = userId

        End Sub

        ''' <summary>
        ''' Cancelling a checkout is EndCheckOut unchanged, and CheckIn below does exactly the same.
        ''' </summary>
        Public Overrides Function CancelCheckOut() As ContentStream

            Return EndCheckOut()

        End Function

        ''' <summary>
        ''' major and checkinComment are ignored at this level.
        ''' </summary>
        Public Overrides Function CheckIn(major As Boolean, Optional checkinComment As String = Nothing) As ContentStream

            Return EndCheckOut()

        End Function

        Public Overrides Function CheckOut() As Boolean

            ' 16.03.2022, 03.08.2022:
            Dim response As Response(Of Boolean) = QualifiedCheckOut()
            ' The detailed response is reduced to True only when it exists, carries no failure and
            ' reports success.
            Return response IsNot Nothing AndAlso response.Failure Is Nothing AndAlso response.Success

        End Function

        ''' <summary>
        ''' Committing a move is a major check-in, and the base RollbackMovement is a cancel. Since
        ''' both end in EndCheckOut here, they differ only where a derived class overrides CheckIn
        ''' or CancelCheckOut.
        ''' </summary>
        Protected Friend Overrides Function CommitMovement(Optional checkinComment As String = Nothing) As ContentStream

            Return CheckIn(True, checkinComment)

        End Function

        ''' <summary>
        ''' Resets the working-copy state to notCheckedOut and clears the new-document flag. It then
        ''' reports the current content length with a fresh transfer ticket, a GUID written as 32
        ''' hex digits without separators. When nothing is checked out, it returns a
        ''' ContentStreamException instead.
        ''' </summary>
        Protected Overridable Function EndCheckOut() As ContentStream

            If IsPrivateWorkingCopy <> enumPrivateWorkingCopy.notCheckedOut Then

                ' 08.03.2022:
                Me.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut

                ' A document marked new by CreateDocument stops counting as new once a checkout on
                ' it ends.
                _detail.IsNewDocument = False

                Return New ContentStream() With {
                    .ChunkOffset = 0,
                    .ChunkPosition = PatConstants.enumChunkPosition.none,
                    .Detail = _detail,
                    .StreamLength = GetContentStreamLength(),
                    .TransferTicket = Guid.NewGuid().ToString("N")
                }

            Else

                Return New ContentStream.ContentStreamException("Not checked out.")

            End If

        End Function

        ''' <summary>
        ''' Already being checked out counts as success, and with no application type set the
        ''' checkout is refused. Otherwise the application type is stored as the working-copy state.
        ''' The Boolean results become a Response(Of Boolean) through the conversion that type
        ''' accepts.
        ''' </summary>
        Public Overrides Function QualifiedCheckOut() As Response(Of Boolean)

            ' 02.08.2022:
            If IsCheckedOut Then

                Return True

            ElseIf _applicationType = enumApplicationType.notSet Then

                Return False

            Else

                Me.IsPrivateWorkingCopy = _applicationType
                Return True

            End If

        End Function

        Protected Friend Overrides Function RollbackMovement() As ContentStream

            Return CancelCheckOut()

        End Function

        ''' <summary>
        ''' This base grants read and write access unconditionally.
        ''' </summary>
        Public Overrides Function CanRead() As Boolean

            Return True

        End Function


        Public Overrides Function CanWrite() As Boolean

            Return True

        End Function

        ''' <summary>
        ''' Creation is allowed only while no checkout is active. The document comes from
        ''' CreateDocumentCore and is marked new only when that call reported no failure.
        ''' </summary>
        Public NotOverridable Overrides Function CreateDocument(Optional content As System.IO.Stream = Nothing) As ContentStream


            If Me.IsPrivateWorkingCopy = enumPrivateWorkingCopy.notCheckedOut Then

                ' The result is discarded. Here the state was just found to be notCheckedOut, but
                ' an override such as UIResourceProvider's forwards this call to an inner provider
                ' whose own state may differ.
                CancelCheckOut()

                Dim result As ContentStream = CreateDocumentCore(content)

                If result Is Nothing Then
                    Return New ContentStream.ContentStreamException("Unable to create new document.")
                Else
                    _detail.IsNewDocument = result.Failure Is Nothing
                    Return result
                End If

            Else

                Return New ContentStream.ContentStreamException("Already checked out.")

            End If

        End Function

        ''' <summary>
        ''' Looks the version in detail up among the versions from GetAllVersions and passes on a
        ''' failure from that call. A null response, a null detail, no versions or no match all give
        ''' "Version not found." No storage deletion is called at this level, and detail is not
        ''' reassigned.
        ''' </summary>
        Public Overrides Function DeleteDocument(ByRef detail As ResourceInfo) As Exception

            ' 18.04.2022:
            Dim response As ContentStream = GetAllVersions()
            If response IsNot Nothing Then

                If response.Failure Is Nothing Then

                    ' ... check whether maindetail version
                    If response.Detail IsNot Nothing Then

                        Dim detailEx As ResourceInfo = response.Detail
                        If detailEx.AllVersions IsNot Nothing Then

                            For index As Integer = 0 To detailEx.AllVersions.Length - 1

                                If detailEx.AllVersions(index) IsNot Nothing Then

                                    ' A False from MoveRequired counts as a match and ends the
                                    ' search with success (Nothing).
                                    If Not detail.MoveRequired(detailEx.AllVersions(index)) Then

                                        ' circa: From CoreDocumentAgent::ExecDeletePdmDocument:

                                        Return Nothing

                                    End If

                                End If

                            Next

                        End If

                        detailEx = Nothing

                    End If

                Else

                    ' 18.04.2022:
                    Return response.Failure

                End If

            End If

            Return New ContentStream.ContentStreamException("Version not found.")

        End Function

        ''' <summary>
        ''' Reports exactly one version. The result carries a copy of _detail and the content
        ''' length, and its AllVersions array holds one copy of the result itself, taken before
        ''' AllVersions is assigned.
        ''' </summary>
        Public Overloads Overrides Function GetAllVersions() As ContentStream

            ' circa GetAllVersions

            Dim result As New ContentStream() With {
                .ChunkOffset = 0,
                .ChunkPosition = PatConstants.enumChunkPosition.none,
                .Detail = _detail.Copy(Nothing),
                .StreamLength = GetContentStreamLength(),
                .TransferTicket = Guid.NewGuid().ToString("N")
            }

            ' circa GetDetailVersionIDs
            result.AllVersions = {result.Copy()}
            Return result

        End Function

        Public Overrides ReadOnly Property Detail As ResourceInfo
            Get
                Return _detail
            End Get
        End Property

        ''' <summary>
        ''' Maps an action code and loosely typed parameters onto the typed members. Items are cast
        ''' without type checks, so a wrong type or a missing required item surfaces as a cast or
        ''' index exception.
        ''' </summary>
        Public NotOverridable Overrides Function GenContentStreamRequest(action As enumContentStreamAction, ParamArray parameters() As Object) As Object

            Select Case action

                Case enumContentStreamAction.cancelCheckOut

                    Return CancelCheckOut()

                Case enumContentStreamAction.checkIn

                    ' Example: {} gives CheckIn(True), {False} gives CheckIn(False), {"note"}
                    ' gives CheckIn(True, "note") and {False, "note"} gives CheckIn(False,
                    ' "note"); items after the second are ignored.
                    Select Case If(parameters Is Nothing, 0, parameters.Length)

                        Case 0

                            Return CheckIn(True)

                        Case 1

                            If TypeOf parameters(0) Is Boolean Then

                                Return CheckIn(CBool(parameters(0)))

                            Else

                                Return CheckIn(True, CStr(parameters(0)))

                            End If

                        Case Else

                            Return CheckIn(CBool(parameters(0)), CStr(parameters(1)))

                    End Select

                Case enumContentStreamAction.checkOut

                    Return CheckOut()

                Case enumContentStreamAction.createDocument

                    If parameters IsNot Nothing AndAlso parameters.Length > 0 Then
                        Return CreateDocument(CType(parameters(0), System.IO.Stream))
                    Else
                        Return CreateDocument()
                    End If

                Case enumContentStreamAction.deleteDocument

                    If parameters IsNot Nothing AndAlso parameters.Length > 0 Then
                        ' parameters(0) is typed Object, so the overload is chosen from the value
                        ' passed: a Boolean for allVersions or a ResourceInfo. With no parameters,
                        ' all versions are deleted by default.
                        Return DeleteDocument(parameters(0))
                    Else
                        Return DeleteDocument()
                    End If

                Case enumContentStreamAction.finalizeMovement

                    ' parameters(0) must be present: True commits with the optional comment from
                    ' parameters(1), and False rolls the movement back.
                    Return If(CBool(parameters(0)), CommitMovement(If(parameters.Length > 1, CStr(parameters(1)), Nothing)), RollbackMovement())

                Case enumContentStreamAction.getAllVersions

                    Return GetAllVersions()

                Case enumContentStreamAction.getContentStream

                    ' All three stay Nothing when no parameters are given, which selects the plain
                    ' GetContentStream call.
                    Dim renditionId As String = Nothing
                    Dim tStream As Type = Nothing
                    Dim streamFactory As [Delegate] = Nothing

                    ' 13.04.2022:
                    Dim obj As Object
                    ' Items are classified by runtime type, and later items override earlier ones;
                    ' a delegate also sets the stream type to its method's return type. Example:
                    ' {GetType(FileStream), a Func(Of MemoryStream)} ends with tStream =
                    ' MemoryStream, while the reverse order keeps the factory but sets tStream to
                    ' FileStream.
                    If parameters IsNot Nothing Then
                        For Each obj In parameters
                            If TypeOf obj Is String Then
                                renditionId = CStr(obj)
                            ElseIf TypeOf obj Is Type Then
                                tStream = CType(obj, Type)
                            ElseIf TypeOf obj Is [Delegate] Then
                                streamFactory = CType(obj, [Delegate])
                                tStream = streamFactory.Method.ReturnType
                            End If
                        Next
                    End If

                    If String.IsNullOrEmpty(renditionId) Then

                        If tStream IsNot Nothing Then
                            ' A stream type known only as a Type value cannot name the generic
                            ' overload at compile time, so GenericRuntimeHelper for that type
                            ' makes the call. streamFactory is still Nothing when only a Type was
                            ' passed.
                            Dim runtimeHelper As GenericRuntimeHelper = GenericRuntimeHelper.GetInstance(tStream)
                            Return runtimeHelper.GetContentStream(Me, streamFactory)
                        Else
                            Return GetContentStream()
                        End If

                    Else

                        ' A rendition id follows the same split: with a stream type, the call goes
                        ' through the helper's GetRendition, otherwise through the non-generic
                        ' GetRendition.
                        If tStream IsNot Nothing Then
                            Dim runtimeHelper As GenericRuntimeHelper = GenericRuntimeHelper.GetInstance(tStream)
                            Return runtimeHelper.GetRendition(Me, renditionId, streamFactory)
                        Else
                            Return GetRendition(renditionId)
                        End If

                    End If

                Case enumContentStreamAction.getObject

                    Return GetObject()

                ' parameters(0) is the required filter; maxItems and skipCount are read from
                ' positions 1 and 2 only when present.
                Case enumContentStreamAction.getRenditions

                    ' 13.04.2022:
                    Return GetRenditions(CStr(parameters(0)),
                                         If(parameters.Length > 1, CType(parameters(1), System.Nullable(Of Long)), Nothing),
                                         If(parameters.Length > 2, CType(parameters(2), System.Nullable(Of Long)), Nothing))

                Case enumContentStreamAction.isPrivateWorkingCopy

                    Return IsPrivateWorkingCopy

                Case enumContentStreamAction.setContentStream

                    ' 13.04.2022:
                    Return SetContentStream(CType(parameters(0), System.IO.Stream))

                Case Else

                    ' Unhandled actions throw here, whereas the ContentStream members return their
                    ' failures as values.
                    Throw New NotImplementedException()

            End Select

        End Function

        ''' <summary>
        ''' Credentials are looked up only when a derived class supplies a path. This provider's
        ''' user is tried first, then the storage item's default login user, both within the storage
        ''' item's firm and with a null id replaced by an empty string. Each lookup is keyed by
        ''' server name, protocol, path and "*"; the first non-null match wins.
        ''' </summary>
        Public Overrides Function GetCredentials() As UserPasswordInfo.LoginCredentials

            Dim path As String = GetCredentialsPath()
            If ((Not String.IsNullOrEmpty(path))) Then

                Dim userPasswordInfoArray As UserPasswordInfo() = {
                    UserPasswordInfo.Service.
                        Singleton.UserPasswordInfo(_storageItem.Firm, If(_userId, String.Empty)),
                    UserPasswordInfo.Service.
                        Singleton.UserPasswordInfo(_storageItem.Firm, If(_storageItem.DefaultLoginUserId, String.Empty))
                }

                Dim serverName As String = _storageItem.ServerName
                Dim protocolName As String = _storageItem.Protocol

                For index As Integer = 0 To userPasswordInfoArray.Length - 1

                    Dim passwordInfo As UserPasswordInfo = userPasswordInfoArray(index)
                    Dim loginCredentials As UserPasswordInfo.LoginCredentials =
                                    passwordInfo(serverName, protocolName, path, "*")
                    If loginCredentials IsNot Nothing Then
                        Return loginCredentials
                    End If

                Next

            End If

            Return Nothing

        End Function

        ''' <summary>
        ''' Returning Nothing here makes GetCredentials return Nothing unless a derived class
        ''' overrides this.
        ''' </summary>
        Protected Overridable Function GetCredentialsPath() As String

            Return Nothing

        End Function

        ''' <summary>
        ''' A Protected member can be called only through an instance of the calling class or its
        ''' subclasses. This Shared helper, declared in ResourceProviderImpl, lets a wrapper reach
        ''' the override on another ResourceProviderImpl.
        ''' </summary>
        Protected Shared Function GetCredentialsPath(instance As ResourceProviderImpl) As String

            Return instance.GetCredentialsPath()

        End Function

        ''' <summary>
        ''' Renditions are unsupported at this level; the exception is returned as the ContentStream
        ''' result, not thrown.
        ''' </summary>
        Public Overrides Function GetRendition(Of TStream As System.IO.Stream)(streamId As String, streamFactory As Func(Of TStream)) As ContentStream

            Return New NotImplementedException()

        End Function

        Public Overrides Function GetRenditions(renditionFilter As String, Optional maxItems As Long? = Nothing, Optional skipCount As Long? = Nothing) As ContentStream

            ' 16.03.2022:
            Return New NotImplementedException()

        End Function

        ''' <summary>
        ''' The cast goes through Object because no direct conversion from this class to an open
        ''' type parameter is known at compile time. A provider that is not a TService gives
        ''' Nothing.
        ''' </summary>
        Public Overrides Function GetService(Of TService As Class)() As TService

            If TypeOf Me Is TService Then
                Return CType(CType(Me, Object), TService)
            Else
                Return Nothing
            End If

        End Function

        ''' <summary>
        ''' By default the version series id is the object id of _detail; it is the last part of the
        ''' working-copy state key.
        ''' </summary>
        Protected Overridable Function GetVersionSeriesId() As String

            Return _detail.ObjectId

        End Function

        ''' <summary>
        ''' Same Protected-access helper pattern as GetCredentialsPath(instance).
        ''' </summary>
        Protected Shared Function GetVersionSeriesId(instance As ResourceProviderImpl) As String

            Return instance.GetVersionSeriesId()

        End Function

        Public Overrides ReadOnly Property IsNewDocument As Boolean
            Get
                Return _detail.IsNewDocument
            End Get
        End Property

        Public Overrides Property IsPrivateWorkingCopy As enumPrivateWorkingCopy
            Get
                Return IsPrivateWorkingCopy(_detail)
            End Get
            Set(value As enumPrivateWorkingCopy)

                IsPrivateWorkingCopy(_detail) = value

            End Set
        End Property

        ''' <summary>
        ''' The state is not held in ResourceInfo. It is read and written through the base indexed
        ''' property, keyed by firm, context, original key, logical repository, LAN and version
        ''' series id. That last id comes from this provider's GetVersionSeriesId, not from the
        ''' detail passed in.
        ''' </summary>
        Public Overrides Property IsPrivateWorkingCopy(detail As ResourceInfo) As enumPrivateWorkingCopy
            ' circa IsPrivateWorkingCopy-Property

            Get
                Return IsPrivateWorkingCopy(
                    detail.Firm, detail.Context, detail.OriginalPKey, detail.LogicalRepositoryId, detail.LAN,
                    GetVersionSeriesId())
            End Get
            Set(value As enumPrivateWorkingCopy)
                IsPrivateWorkingCopy(
                    detail.Firm, detail.Context, detail.OriginalPKey,
                    detail.LogicalRepositoryId, detail.LAN, GetVersionSeriesId()) = value
            End Set

        End Property

        Public Overrides ReadOnly Property Protocol As String
            Get
                Return _storageItem.Protocol
            End Get
        End Property

        ''' <summary>
        ''' No refresh from storage happens at this level; the current state is returned as it is.
        ''' </summary>
        Public Overrides Function RefreshIsPrivateWorkingCopy() As enumPrivateWorkingCopy

            ' circa Process 'RefreshPrivateWorkingCopy'
            ' 16.12.2021, 02.04.2022:
            Return IsPrivateWorkingCopy

        End Function

        Public Overrides Sub ResetIsPrivateWorkingCopy()

        End Sub

        ''' <summary>
        ''' Version labels are not handled here, so the result is always False.
        ''' </summary>
        Public Overrides Function ResetVersionLabels() As Boolean

            Return False

        End Function

        ''' <summary>
        ''' Nothing is renamed at this level. The result is True only when name already equals the
        ''' current name, compared ordinally and case-sensitively, so "a.txt" against "A.txt" gives
        ''' False.
        ''' </summary>
        Public Overrides Function RenameResource(name As String) As Boolean

            Return String.Equals(name, _detail.Name)

        End Function

        Public Overrides ReadOnly Property StorageItem As StorageInfo.StorageItem
            Get
                Return _storageItem
            End Get
        End Property

        Public Overrides ReadOnly Property UserId As String
            Get
                Return _userId
            End Get
        End Property

    End Class

    Partial Private MustInherit Class UIResourceProvider

        Inherits ResourceProviderImpl

        ''' <summary>
        ''' Each delegate maps one member onto a given ResourceProviderImpl and captures nothing, so
        ''' one shared instance serves all calls. Members with several parameters take them packed
        ''' into a value tuple, so the two-argument Wait can pass them as one TArgs. Protected
        ''' Friend members are reachable through source because of their Friend access.
        ''' </summary>
        Private Shared ReadOnly _fnCancelCheckOut As Func(Of ResourceProviderImpl, ContentStream) =
                            Function(source As ResourceProviderImpl) source.CancelCheckOut

        Private Shared ReadOnly _fnCanRead As Func(Of ResourceProviderImpl, Boolean) =
                            Function(source As ResourceProviderImpl) source.CanRead

        Private Shared ReadOnly _fnCanWrite As Func(Of ResourceProviderImpl, Boolean) =
                            Function(source As ResourceProviderImpl) source.CanWrite

        Private Shared ReadOnly _fnCheckIn As Func(Of ResourceProviderImpl, (major As Boolean, checkinComment As String), ContentStream) =
                            Function(source As ResourceProviderImpl, args As (major As Boolean, checkinComment As String))
                                Return source.CheckIn(args.major, args.checkinComment)
                            End Function

        Private Shared ReadOnly _fnCheckOut As Func(Of ResourceProviderImpl, Boolean) =
                            Function(source As ResourceProviderImpl) source.CheckOut

        Private Shared ReadOnly _fnCommitMovement As Func(Of ResourceProviderImpl, String, ContentStream) =
                            Function(source As ResourceProviderImpl, checkinComment As String)
                                Return source.CommitMovement(checkinComment)
                            End Function

        Private Shared ReadOnly _fnCreateDocumentCore As Func(Of ResourceProviderImpl, System.IO.Stream, ContentStream) =
                            Function(source As ResourceProviderImpl, content As System.IO.Stream)
                                Return source.CreateDocumentCore(content)
                            End Function

        Private Shared ReadOnly _fnDeleteDocument As Func(Of ResourceProviderImpl, Boolean, Exception) =
                            Function(source As ResourceProviderImpl, allVersions As Boolean)
                                Return source.DeleteDocument(allVersions)
                            End Function

        Private Shared ReadOnly _fnGetAllVersions As Func(Of ResourceProviderImpl, ContentStream) =
                            Function(source As ResourceProviderImpl) source.GetAllVersions

        Private Shared ReadOnly _fnGetContentStreamLength As Func(Of ResourceProviderImpl, Long) =
                            Function(source As ResourceProviderImpl) source.GetContentStreamLength

        Private Shared ReadOnly _fnGetCredentials As Func(Of ResourceProviderImpl, UserPasswordInfo.LoginCredentials) =
                            Function(source As ResourceProviderImpl) source.GetCredentials

        Private Shared ReadOnly _fnGetObject As Func(Of ResourceProviderImpl, ContentStream) =
                            Function(source As ResourceProviderImpl) source.GetObject

        Private Shared ReadOnly _fnGetRenditions As Func(Of ResourceProviderImpl, (
                                    renditionFilter As String, maxItems As Long?, skipCount As Long?),
                                        ContentStream) =
                            Function(source As ResourceProviderImpl, args As (
                                                renditionFilter As String, maxItems As Long?, skipCount As Long?)) _
                                                        As ContentStream
                                Return source.GetRenditions(args.renditionFilter, args.maxItems, args.skipCount)
                            End Function

        Private Shared ReadOnly _fnIsNewDocumentGetter As Func(Of ResourceProviderImpl, Boolean) =
                            Function(source As ResourceProviderImpl) source.IsNewDocument

        Private Shared ReadOnly _fnIsPrivateWorkingCopyGetter As Func(Of ResourceProviderImpl, enumPrivateWorkingCopy) _
                            = Function(source As ResourceProviderImpl) source.IsPrivateWorkingCopy

        Private Shared ReadOnly _fnIsPrivateWorkingCopySetter As Action(Of ResourceProviderImpl, enumPrivateWorkingCopy) _
                            = Sub(source As ResourceProviderImpl, value As enumPrivateWorkingCopy)
                                  source.IsPrivateWorkingCopy = value
                              End Sub

        Private Shared ReadOnly _fnIsPrivateWorkingCopyGetter2 As Func(Of ResourceProviderImpl, ResourceInfo, enumPrivateWorkingCopy) _
                                        = Function(source As ResourceProviderImpl, detail As ResourceInfo) source.IsPrivateWorkingCopy(detail)

        Private Shared ReadOnly _fnIsPrivateWorkingCopySetter2 As Action(Of ResourceProviderImpl, (detail As ResourceInfo, value As enumPrivateWorkingCopy)) _
                            = Sub(source As ResourceProviderImpl, args As (detail As ResourceInfo, value As enumPrivateWorkingCopy))
                                  source.IsPrivateWorkingCopy(args.detail) = args.value
                              End Sub

        Private Shared ReadOnly _fnProtocolGetter As Func(Of ResourceProviderImpl, String) =
                            Function(source As ResourceProviderImpl) source.Protocol

        Private Shared ReadOnly _fnQualifiedCheckOut As Func(Of ResourceProviderImpl, Response(Of Boolean)) =
                            Function(source As ResourceProviderImpl) source.QualifiedCheckOut()

        Private Shared ReadOnly _fnRefreshIsPrivateWorkingCopy As Func(Of ResourceProviderImpl, enumPrivateWorkingCopy) _
                            = Function(source As ResourceProviderImpl) source.RefreshIsPrivateWorkingCopy

        Private Shared ReadOnly _fnRenameResource As Func(Of ResourceProviderImpl, String, Boolean) =
                            Function(source As ResourceProviderImpl, name As String) source.RenameResource(name)

        Private Shared ReadOnly _fnResetIsPrivateWorkingCopy As Action(Of ResourceProviderImpl) =
                            Sub(source As ResourceProviderImpl) source.ResetIsPrivateWorkingCopy()

        Private Shared ReadOnly _fnRollbackMovement As Func(Of ResourceProviderImpl, ContentStream) =
                            Function(source As ResourceProviderImpl) source.RollbackMovement()

        Private Shared ReadOnly _fnSetContentStream As Func(Of ResourceProviderImpl, System.IO.Stream, ContentStream) =
                            Function(source As ResourceProviderImpl, content As System.IO.Stream)
                                Return source.SetContentStream(content)
                            End Function

        Private Shared ReadOnly _fnStorageItemGetter As Func(Of ResourceProviderImpl, StorageInfo.StorageItem) =
                            Function(source As ResourceProviderImpl) source.StorageItem

        Private Shared ReadOnly _fnUserIdGetter As Func(Of ResourceProviderImpl, String) =
                            Function(source As ResourceProviderImpl) source.UserId

        ''' <summary>
        ''' Receives every forwarded call and never changes after construction. It is a separate
        ''' field from the one Move reassigns through a ResourceProvider reference.
        ''' </summary>
        Private ReadOnly _innerResourceProvider As ResourceProviderImpl

        ''' <summary>
        ''' Derived classes pump pending user interface messages here; RunWhilePumping calls it
        ''' after each 1 ms sleep while a forwarded call runs.
        ''' </summary>
        Protected MustOverride Sub DoEvents()

        Protected Sub New(detail As ResourceInfo, storageItem As StorageInfo.StorageItem,
                          userId As String, innerResourceProvider As ResourceProviderImpl)

            ' circa LocalDocumentAgentBase::KeepCredentials.New
            MyBase.New(detail, storageItem, userId)
            _innerResourceProvider = innerResourceProvider

        End Sub

        ''' <summary>
        ''' Runs job on a thread-pool thread while this thread sleeps 1 ms and calls DoEvents until
        ''' the job has returned or thrown; its exception is then rethrown on this thread. Any events
        ''' DoEvents dispatches run before this call returns, so their handlers can reenter this
        ''' provider.
        ''' </summary>
        Private Sub RunWhilePumping(job As Action)

            Dim isCompleted As Boolean = False
            Dim failure As Exception = Nothing
            System.Threading.ThreadPool.QueueUserWorkItem(
                Sub()
                    Try
                        job()
                    Catch ex As Exception
                        failure = ex
                    Finally
                        isCompleted = True
                    End Try
                End Sub)

            ' The loop ends only when isCompleted is set, and the worker sets it after the job has
            ' returned or thrown.
            Do Until (isCompleted)
                ' The short sleep keeps the wait loop from spinning at full speed between DoEvents
                ' calls.
                System.Threading.Thread.Sleep(1)
                DoEvents()
            Loop

            ' ExceptionDispatchInfo rethrows the worker's exception with its original stack trace,
            ' instead of starting a new trace at this line.
            If failure IsNot Nothing Then System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()

        End Sub

        ''' <summary>
        ''' Managed thread id 1 is taken as the user interface thread. There the call runs through
        ''' RunWhilePumping; on any other thread it runs directly.
        ''' </summary>
        Private Overloads Function Wait(Of TResult)(fnAsync As Func(Of ResourceProviderImpl, TResult)) As TResult

            If System.Threading.Thread.CurrentThread.ManagedThreadId = 1 Then

                ' result is captured by the lambda and assigned on the worker thread; it is read
                ' only after RunWhilePumping has returned.
                Dim result As TResult = Nothing
                RunWhilePumping(Sub() result = fnAsync(_innerResourceProvider))

                Return result

            Else

                Return fnAsync(_innerResourceProvider)

            End If

        End Function

        ''' <summary>
        ''' Works like the one-argument form, with args captured into the lambda and passed through
        ''' unchanged.
        ''' </summary>
        Private Overloads Function Wait(Of TArgs, TResult) _
                            (fnAsync As Func(Of ResourceProviderImpl, TArgs, TResult), args As TArgs) As TResult

            If System.Threading.Thread.CurrentThread.ManagedThreadId = 1 Then

                Dim result As TResult = Nothing
                RunWhilePumping(Sub() result = fnAsync(_innerResourceProvider, args))

                Return result

            Else

                Return fnAsync(_innerResourceProvider, args)

            End If

        End Function

        Private Overloads Sub Wait(fnAsync As Action(Of ResourceProviderImpl))

            If System.Threading.Thread.CurrentThread.ManagedThreadId = 1 Then

                RunWhilePumping(Sub() fnAsync(_innerResourceProvider))

            Else

                fnAsync(_innerResourceProvider)

            End If

        End Sub

        Private Overloads Sub Wait(Of TArgs) _
                (fnAsync As Action(Of ResourceProviderImpl, TArgs), args As TArgs)

            If System.Threading.Thread.CurrentThread.ManagedThreadId = 1 Then

                RunWhilePumping(Sub() fnAsync(_innerResourceProvider, args))

            Else

                fnAsync(_innerResourceProvider, args)

            End If

        End Sub

        ''' <summary>
        ''' Each override below forwards to the inner provider through Wait. CancelCheckOut is also
        ''' what the base RollbackMovement and CreateDocument call, so those reach the inner
        ''' provider too.
        ''' </summary>
        Public Overrides Function CancelCheckOut() As ContentStream

            Return Wait(_fnCancelCheckOut)

        End Function

        Public Overrides Function CanRead() As Boolean

            Return Wait(_fnCanRead)

        End Function

        Public Overrides Function CanWrite() As Boolean

            Return Wait(_fnCanWrite)

        End Function

        Public Overrides Function CheckIn(major As Boolean, Optional checkinComment As String = Nothing) As ContentStream

            Return Wait(_fnCheckIn, (major, checkinComment))

        End Function

        Public Overrides Function CheckOut() As Boolean

            Return Wait(_fnCheckOut)

        End Function

        ''' <summary>
        ''' Reaches the inner provider's own CommitMovement, whose base form is a major check-in.
        ''' </summary>
        Protected Friend Overrides Function CommitMovement(Optional checkinComment As String = Nothing) As ContentStream

            Return Wait(_fnCommitMovement, checkinComment)


        End Function

        ''' <summary>
        ''' CreateDocument is NotOverridable, so on this wrapper it tests and updates the wrapper's
        ''' own working-copy state and _detail, while the creation itself reaches the inner provider
        ''' through this override.
        ''' </summary>
        Protected Friend Overrides Function CreateDocumentCore(Optional content As System.IO.Stream = Nothing) As ContentStream

            Return Wait(_fnCreateDocumentCore, content)

        End Function

        Public Overrides Function DeleteDocument(Optional allVersions As Boolean = True) As Exception

            Return Wait(_fnDeleteDocument, allVersions)

        End Function

        ''' <summary>
        ''' A ByRef parameter cannot be captured by a lambda. detail is therefore copied into a
        ''' tuple local, passed ByRef from there on the worker thread, and copied back, so changes
        ''' made by the inner provider still reach the caller.
        ''' </summary>
        Public Overrides Function DeleteDocument(ByRef detail As ResourceInfo) As Exception

            If System.Threading.Thread.CurrentThread.ManagedThreadId = 1 Then

                Dim result As (detail As ResourceInfo, ex As Exception) = (detail, Nothing)
                RunWhilePumping(Sub() result.ex = _innerResourceProvider.DeleteDocument(result.detail))

                detail = result.detail

                Return result.ex

            Else

                Return _innerResourceProvider.DeleteDocument(detail)

            End If

        End Function

        ''' <summary>
        ''' Returns the inner provider's detail, read on the calling thread without Wait. Inherited
        ''' members not overridden here, such as IsPrivateWorkingCopy and IsNewDocument, still use
        ''' this wrapper's own _detail.
        ''' </summary>
        Public Overrides ReadOnly Property Detail As ResourceInfo
            Get
                Return _innerResourceProvider.Detail
            End Get
        End Property

        Public Overloads Overrides Function GetAllVersions() As ContentStream

            Return Wait(_fnGetAllVersions)

        End Function

        ''' <summary>
        ''' A generic method cannot use the shared delegates, whose types are fixed per class, so
        ''' the thread check and pumping are written out here with TStream passed on.
        ''' </summary>
        Public Overrides Function GetContentStream(Of TStream As System.IO.Stream) _
                    (streamFactory As Func(Of TStream)) As ContentStream

            If System.Threading.Thread.CurrentThread.ManagedThreadId = 1 Then

                Dim result As ContentStream = Nothing
                RunWhilePumping(Sub() result = _innerResourceProvider.GetContentStream(Of TStream)(streamFactory))

                Return result

            Else

                Return _innerResourceProvider.GetContentStream(Of TStream)(streamFactory)

            End If

        End Function

        Protected Friend Overrides Function GetContentStreamLength() As Long

            Return Wait(_fnGetContentStreamLength)


        End Function

        Public Overrides Function GetCredentials() As UserPasswordInfo.LoginCredentials

            Return Wait(_fnGetCredentials)

        End Function

        ''' <summary>
        ''' Runs directly rather than through Wait, and reaches the inner provider's Protected
        ''' override through the Shared helper.
        ''' </summary>
        Protected Overrides Function GetCredentialsPath() As String

            Return ResourceProviderImpl.GetCredentialsPath(_innerResourceProvider)

        End Function

        Public Overrides Function GetObject() As ContentStream

            Return Wait(_fnGetObject)

        End Function

    End Class

End Class
End Namespace
