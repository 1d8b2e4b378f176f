' Moves ThinClient calls made on a foreground, non-pool STA thread onto a private worker pool and
' blocks the caller until the work finishes; calls on any other thread run directly. ThinSTAClient
' sends CloseConnection, GenQuery and all of its nested FileActions overrides through AsyncAwait,
' and each override calls the base implementation inside that wrapper. The generic FileActions(Of
' TOwner) finds a resource provider or a server connection, opening a connection through the owner
' when none is held, and then passes the content upload to GenContractRequest. An exception thrown
' on the worker is caught there and thrown again on the calling thread once the wait handle is
' set.
Imports System.Collections.Concurrent
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Common
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.ServiceModel
Imports Lib02.Common
Imports Lib02.Common.IO
Imports Lib02.Common.Generic
Imports Lib02.Communication.IO
Imports Lib02.Security
Imports PatConstants
Imports StringHlp
Imports ETWLogging

Namespace Communication

Partial Public Class ThinClient
    Implements IDisposable

#Region "Classes"


    Partial Private Class FileActions(Of TOwner As ThinClient)
        Inherits FileActions

        ''' <summary>
        ''' Checks that detail and content are present, gets a resource provider for the resource
        ''' from the owner, and hands GenContractRequest a lambda that performs the upload, so the
        ''' upload runs when GenContractRequest invokes it.
        ''' </summary>
        Protected NotOverridable Overrides Function SetContentStreamCore(detail As ResourceInfo, content As Stream,
                                                                         dbObjectReader As Func(Of Byte()),
                                                                         dbObjectWriter As Action(Of Byte()),
                                                                         requestToken As RequestToken) As ContentStream
            Dim verification = VerifyArguments("SetContentStream",
                                               CParam(NameOf(detail), detail),
                                               CParam(NameOf(content), content))
            ' Failures come back as return values rather than exceptions; the verification failure
            ' converts to the ContentStream result.
            If verification.HasFailure Then
                Return verification.Failure
            End If
            ' The database reader and writer delegates go to the owner's provider lookup, so they
            ' affect only resources whose provider uses them.
            Dim rp = _owner.GetResourceProvider(detail, dbObjectReader, dbObjectWriter)
            If rp.Failure IsNot Nothing Then
                Return rp.Failure
            End If
            ' The lambda captures rp, and GenContractRequest also receives the provider itself.
            Return GenContractRequest(rp, Function() rp.Success.SetContentStream(content), requestToken)
        End Function

        ''' <summary>
        ''' Resolves the type id and object id to a ResourceInfo and then reuses the detail
        ''' overload, so both paths share the provider lookup; detail and content get verified a
        ''' second time there.
        ''' </summary>
        Protected NotOverridable Overrides Function SetContentStreamCore(objectTypeId As ObjectTypeId.Resource, objectId As String, content As Stream,
                                                                         dbObjectReader As Func(Of Byte()),
                                                                         dbObjectWriter As Action(Of Byte()),
                                                                         requestToken As RequestToken) As ContentStream
            Dim verification = VerifyArguments("SetContentStream",
                                               CParam(NameOf(objectTypeId), objectTypeId),
                                               CParam(NameOf(objectId), objectId),
                                               CParam(NameOf(content), content))
            If verification.HasFailure Then
                Return verification.Failure
            End If
            ' A failed lookup, for example an unknown object id, returns its failure without
            ' reaching the provider step.
            Dim Detail = _owner.GetResourceInfo(objectTypeId, objectId)
            If Detail.Failure IsNot Nothing Then
                Return Detail.Failure
            End If
            Return SetContentStreamCore(Detail.Success, content, dbObjectReader, dbObjectWriter, requestToken)

        End Function

        ''' <summary>
        ''' Predefined folders have no resource provider; the upload goes straight to the server
        ''' connection's File service, and Nothing is passed as the provider.
        ''' </summary>
        Protected NotOverridable Overrides Function SetContentStreamCore(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, content As Stream,
                                                                         requestToken As RequestToken) As ContentStream
            Dim verification = VerifyArguments("SetContentStream",
                                               CParam(NameOf(objectTypeId), objectTypeId),
                                               CParam(NameOf(fileName), fileName),
                                               CParam(NameOf(content), content))
            If verification.HasFailure Then
                Return verification.Failure
            End If
            ' If(...) calls OpenConnectionCore only when no connection is held; a null result in
            ' both cases means no connection could be made, and the shared not-connected exception
            ' is returned.
            If If(_owner._serverConnection, _owner.OpenConnectionCore()) Is Nothing Then
                Return _notConnectedException
            End If
            ' The lambda reads _owner._serverConnection when GenContractRequest runs it, not the
            ' value tested just above.
            Return GenContractRequest(Nothing, Function() _owner._serverConnection.File.SetContentStream(objectTypeId, fileName, content), requestToken)
        End Function

        ''' <summary>
        ''' Uses the held connection, or opens one through the owner; returns False only when
        ''' neither gives a connection, and True after handing both threads to it.
        ''' </summary>
        Protected Overrides Function Connect(masterThread As Threading.Thread, slaveThread As Threading.Thread) As Boolean
            Dim conn = _owner._serverConnection
            If conn Is Nothing Then conn = _owner.OpenConnectionCore()
            If conn Is Nothing Then Return False
            conn.Connect(masterThread, slaveThread)
            Return True
        End Function

        ''' <summary>
        ''' Falls back to OpenConnectionCore in the same way as Connect; when that also yields
        ''' nothing, the call does nothing and reports nothing.
        ''' </summary>
        Protected Overrides Sub Disconnect(masterThread As Threading.Thread, slaveThread As Threading.Thread)
            Dim conn = _owner._serverConnection
            If conn Is Nothing Then conn = _owner.OpenConnectionCore()
            If conn IsNot Nothing Then
                conn.Disconnect(masterThread, slaveThread)
            End If
        End Sub

        ''' <summary>
        ''' Exposes the owner under its base ThinClient type, whatever TOwner is.
        ''' </summary>
        Public Overrides ReadOnly Property Owner() As ThinClient
            Get
                Return _owner
            End Get
        End Property

    End Class


#End Region

#Region "Nested Types"
    Partial Private Class ThinSTAClient
        Inherits ThinClient

        ''' <summary>
        ''' Worker pool shared by every AsyncAwait call on this client, so marshaled calls from the
        ''' STA thread all queue on the same workers.
        ''' </summary>
        Protected ReadOnly _threadPool As ThreadPool

        ''' <summary>
        ''' Passes every setting to ThinClient unchanged and adds only the worker pool.
        ''' </summary>
        Public Sub New(serviceUri As String, identity As Identity,
                       cultureInfo As String, version As String, workstation As String, lan As String,
                       enableAutoReconnect As Boolean, clientTypeIdent As ClientTypeIdentifier, pingInterval As Integer)
            MyBase.New(serviceUri, identity, cultureInfo, version, workstation, lan, enableAutoReconnect, clientTypeIdent, pingInterval)
            _threadPool = New ThreadPool(2)
        End Sub

        ''' <summary>
        ''' Only a foreground, non-pool STA thread gets its work moved. Background, pool and MTA
        ''' threads run the action inline, so a call made from a worker thread does not queue itself
        ''' again.
        ''' </summary>
        Protected Sub AsyncAwait(action As Action)
            Dim thread = Threading.Thread.CurrentThread
            If thread.IsBackground OrElse thread.IsThreadPoolThread OrElse thread.GetApartmentState() <> Threading.ApartmentState.STA Then
                action()
                Return
            End If
            ' Manual-reset and initially unsignaled, so Await returns only after the worker's
            ' Finally has run.
            Using ewh = New Threading.EventWaitHandle(False, Threading.EventResetMode.ManualReset)
                ' The closure captures this variable; the worker writes it and the caller reads
                ' it, only after the handle is set.
                Dim asyncException As Exception = Nothing
                _threadPool.RunAsync(
                    Sub()
                        Try
                            action()
                        Catch ex As Exception
                            asyncException = ex
                        Finally
                            ' Set sits in Finally, so a throwing action still wakes the caller
                            ' instead of leaving it polling forever.
                            ewh.Set()
                        End Try
                    End Sub)
                ' The Using block disposes the handle only after Await returns, which happens
                ' after the worker has already called Set.
                Await(ewh)
                If asyncException IsNot Nothing Then
                    ' The exception is thrown again on the STA thread, so callers see the worker's
                    ' failure as if the action had run inline.
                    Throw asyncException
                End If
            End Using
        End Sub

        ''' <summary>
        ''' Executes the function 'fnInvoke' asynchronously by delegating it to a thread of a thread pool (_threadPool).
        ''' Waits for the execution result in a spin until the result signal is set by the asynchronous thread.
        ''' Returns the same value the asynchronous invocation returned.
        ''' Throws any exception that happened on the asynchronous invocation 'fnInvoke'.
        ''' </summary>
        Protected Function AsyncAwait(Of TResult)(fnInvoke As Func(Of TResult)) As TResult
            Dim thread = Threading.Thread.CurrentThread
            If thread.IsBackground OrElse thread.IsThreadPoolThread OrElse thread.GetApartmentState() <> Threading.ApartmentState.STA Then
                Return fnInvoke()
            End If
            Using ewh = New Threading.EventWaitHandle(False, Threading.EventResetMode.ManualReset)
                ' Holds the default of TResult until fnInvoke returns; if fnInvoke throws, the
                ' exception is rethrown, so that default is never returned.
                Dim asyncResult As TResult
                Dim asyncException As Exception = Nothing
                _threadPool.RunAsync(
                    Sub()
                        Try
                            asyncResult = fnInvoke()
                        Catch ex As Exception
                            asyncException = ex
                        Finally
                            ewh.Set()
                        End Try
                    End Sub)
                Await(ewh)
                If asyncException IsNot Nothing Then
                    Throw asyncException
                End If
                Return asyncResult
            End Using
        End Function

        ''' <summary>
        ''' Polls with a 1 ms timeout instead of making one unbounded wait, and returns as soon as
        ''' WaitOne reports the signal. Being Overridable, this loop can be replaced by a derived
        ''' class.
        ''' </summary>
        Protected Overridable Sub Await(ewh As Threading.EventWaitHandle)
            While Not ewh.WaitOne(1)
            End While
        End Sub

        ''' <summary>
        ''' The base close runs on a worker when called from an STA thread; exceptions from it
        ''' surface here.
        ''' </summary>
        Public Overrides Sub CloseConnection()
            AsyncAwait(AddressOf MyBase.CloseConnection)
        End Sub

        ''' <summary>
        ''' Returning the nested FileActions here makes every file operation of this client go
        ''' through AsyncAwait.
        ''' </summary>
        Protected Overrides Function CreateFileActions() As ThinClient.FileActions
            Return New FileActions(Me)
        End Function

        Public Overrides Function GenQuery(action As String, context As String,
                                           Optional data As DataSet = Nothing,
                                           Optional transactionId As String = Nothing,
                                           Optional mainRowCardinality As ServerResponse.enumCardinality = ServerResponse.enumCardinality.[single],
                                           Optional requestToken As RequestToken = Nothing) As ServerResponse
            ' The lambda captures all six arguments; the base result is returned unchanged, and
            ' only thrown exceptions are rethrown here.
            Return AsyncAwait(Function() MyBase.GenQuery(action, context, data, transactionId, mainRowCardinality, requestToken))
        End Function

        Partial Private Class FileActions
            Inherits ThinClient.FileActions(Of ThinSTAClient)

            ''' <summary>
            ''' Through the generic base, _owner is typed as ThinSTAClient, which gives these
            ''' overrides access to its protected AsyncAwait.
            ''' </summary>
            Friend Sub New(owner As ThinSTAClient)
                MyBase.New(owner)
            End Sub

            Public Overrides Function CancelCheckOut(detail As ResourceInfo, requestToken As RequestToken) As ContentStream
                ' The whole base operation, including its argument checks and request handling,
                ' runs inside the owner's AsyncAwait.
                Return _owner.AsyncAwait(Function() MyBase.CancelCheckOut(detail, requestToken))
            End Function

            Public Overrides Function CancelCheckOut(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As ContentStream
                ' Same wrapping as the detail overload; resolving the object id also happens on
                ' the worker.
                Return _owner.AsyncAwait(Function() MyBase.CancelCheckOut(objectTypeId, objectId, requestToken))
            End Function

            Public Overrides Function CheckIn(detail As ResourceInfo, major As Boolean, checkInComment As String, requestToken As RequestToken) As ContentStream
                ' The major and comment arguments are captured by the lambda and reach the base
                ' call unchanged.
                Return _owner.AsyncAwait(Function() MyBase.CheckIn(detail, major, checkInComment, requestToken))
            End Function

            Public Overrides Function CheckIn(objectTypeId As ObjectTypeId, objectId As String, major As Boolean, checkInComment As String, requestToken As RequestToken) As ContentStream
                Return _owner.AsyncAwait(Function() MyBase.CheckIn(objectTypeId, objectId, major, checkInComment, requestToken))
            End Function

            Public Overrides Function CheckOut(detail As ResourceInfo, requestToken As RequestToken) As Response(Of Boolean)
                ' The Response(Of Boolean) from the base comes back as is; AsyncAwait does not
                ' inspect it.
                Return _owner.AsyncAwait(Function() MyBase.CheckOut(detail, requestToken))
            End Function

            Public Overrides Function CheckOut(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As Response(Of Boolean)
                Return _owner.AsyncAwait(Function() MyBase.CheckOut(objectTypeId, objectId, requestToken))
            End Function

            ''' <summary>
            ''' The optional defaults repeat those of the base signature, and the lambda forwards
            ''' whatever the caller passed.
            ''' </summary>
            Public Overrides Function Create(detail As ResourceInfo, Optional content As Stream = Nothing,
                                             Optional dbObjectReader As Func(Of Byte()) = Nothing,
                                             Optional dbObjectWriter As Action(Of Byte()) = Nothing,
                                             Optional requestToken As RequestToken = Nothing) As ContentStream
                Return _owner.AsyncAwait(Function() MyBase.Create(detail, content, dbObjectReader, dbObjectWriter, requestToken))
            End Function

            Public Overrides Function Create(objectTypeId As ObjectTypeId.PredefinedFolder, fileName As String, Optional content As Stream = Nothing, Optional requestToken As RequestToken = Nothing) As ContentStream
                ' The predefined-folder overload is wrapped the same way; connection opening
                ' inside the base also happens on the worker.
                Return _owner.AsyncAwait(Function() MyBase.Create(objectTypeId, fileName, content, requestToken))
            End Function

            Public Overrides Function Delete(detail As ResourceInfo, allVersions As Boolean, Optional requestToken As RequestToken = Nothing) As Exception
                ' Delete reports failure as a returned Exception. AsyncAwait passes that back as
                ' an ordinary value, and only exceptions thrown out of the base call are rethrown.
                Return _owner.AsyncAwait(Function() MyBase.Delete(detail, allVersions, requestToken))
            End Function

            Public Overrides Function Delete(objectTypeId As ObjectTypeId, objectId As String, allVersions As Boolean, Optional requestToken As RequestToken = Nothing) As Exception
                Return _owner.AsyncAwait(Function() MyBase.Delete(objectTypeId, objectId, allVersions, requestToken))
            End Function

            Protected Friend Overrides Function FinalizeMovement(detail As ResourceInfo, success As Boolean, requestToken As RequestToken) As ContentStream
                ' Protected Friend, so code in the same assembly can also reach this wrapped form.
                Return _owner.AsyncAwait(Function() MyBase.FinalizeMovement(detail, success, requestToken))
            End Function

            Protected Friend Overrides Function FinalizeMovement(detail As ResourceInfo, checkinComment As String, requestToken As RequestToken) As ContentStream
                ' This overload takes a check-in comment instead of a success flag and is wrapped
                ' the same way.
                Return _owner.AsyncAwait(Function() MyBase.FinalizeMovement(detail, checkinComment, requestToken))
            End Function

            Public Overrides Function GetAllVersions(detail As ResourceInfo, requestToken As RequestToken) As ContentStream
                ' Version listing runs on the worker like every other file call of this client.
                Return _owner.AsyncAwait(Function() MyBase.GetAllVersions(detail, requestToken))
            End Function

            Public Overrides Function GetAllVersions(objectTypeId As ObjectTypeId, objectId As String, requestToken As RequestToken) As ContentStream
                ' The object-id form is marshaled as a whole, lookup included.
                Return _owner.AsyncAwait(Function() MyBase.GetAllVersions(objectTypeId, objectId, requestToken))
            End Function

        End Class


    End Class

#End Region

End Class

End Namespace
