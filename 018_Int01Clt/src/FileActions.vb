' Performs document operations on a server (check-in, check-out and cancelling it, create, delete,
' reading content, versions, objects and renditions, renaming, writing content) for a resource
' given as a ResourceInfo or as a type id plus object id. Most private Core methods check
' arguments with VerifyArguments, then take one of two routes. The first builds a ResourceProvider
' through GetResourceProvider, which for a type id first fetches the record with GetResourceInfo.
' The second, for type ids other than Resource, calls the File member of the current
' ServerConnection. The nested AsyncResult types carry results from pool threads to the End
' methods, and STDalteVik and its subclasses decide how a blocked caller waits.
Imports System.IO
Imports System.Threading

Imports Lib02
Imports Lib02.Modules.ControlManagement.CBO.Presentation
Imports Lib02.Data.CBO.Presentation
Imports Lib02.Communication.IO
Imports Lib02.Common.Generic
Imports Lib04.Common.Generic

''' <summary>
''' Client file actions. Each operation exists as a Begin/End pair that runs on a pool thread and
''' returns at once, and as a blocking method that waits through _stdalteVik. Both forms call the
''' same private Core method. Failures come back as values instead of exceptions: in the Failure of
''' the returned object, as a returned Exception, or as False.
''' </summary>
Public Class FileActions
    Inherits Lib02.Communication.FileActions

  ''' <summary>
  ''' Exists as a distinct type so that EndGenContentStream can recognise, by TryCast, results made
  ''' by the non-generic BeginAsyncRequest. An AsyncResult(Of ContentStream) built any other way
  ''' would not pass that cast. It adds nothing beyond constructors that mirror the base.
  ''' </summary>
  Private Class AsyncGenContentStreamResult
    Inherits AsyncResult(Of Lib02.Communication.IO.ContentStream)

    ''' <summary>
    ''' Both shorter constructors hand the base the Shared _emptyProperties, so a result made with
    ''' them reports every property as missing until SetProperties is called. BeginAsyncRequest uses
    ''' only this one-argument form, which leaves CompletedSynchronously False.
    ''' </summary>
    Public Sub New(ByVal asyncState As Object)
      MyBase.New(asyncState, False, _emptyProperties)
    End Sub

    Public Sub New(ByVal asyncState As Object, ByVal completedSynchronously As Boolean)
      MyBase.New(asyncState, completedSynchronously, _emptyProperties)
    End Sub

    ''' <summary>
    ''' Passing Nothing for properties is allowed: the base constructor swaps it for the empty
    ''' dictionary.
    ''' </summary>
    Public Sub New(ByVal asyncState As Object, ByVal completedSynchronously As Boolean, ByVal properties As Dictionary(Of String, Object))
      MyBase.New(asyncState, completedSynchronously, properties)
    End Sub

  End Class

  ''' <summary>
  ''' An IAsyncResult whose completion state lives in Result rather than in a flag. The pool thread
  ''' in BeginAsyncRequest writes Result, the End methods read it, and the manual-reset handle from
  ''' the default Item property tells waiters that the work is over. A string-keyed dictionary
  ''' carries optional extra values that GetProperty reads.
  ''' </summary>
  Private Class AsyncResult(Of TResult)
    Implements IAsyncResult

    Private _asyncState As Object
    ''' <summary>
    ''' Stays Nothing until someone asks for it through Item(True). Every access goes through Item,
    ''' so creation happens under the instance lock.
    ''' </summary>
    Private _asyncWaitHandle As EventWaitHandle
    Private _completedSynchronously As Boolean
    Private _properties As Dictionary(Of String, Object)

    ''' <summary>
    ''' Stays Nothing until the request returns. When fnRequest throws it is never assigned, which
    ''' is how IsCompleted and the End methods tell a failed or still running request from a
    ''' finished one.
    ''' </summary>
    Public Result As Lib04.Common.Generic.Nullable(Of TResult) = Nothing

    ''' <summary>
    ''' Shared per closed generic type, so AsyncResult(Of Boolean) and AsyncResult(Of Exception)
    ''' each have their own empty dictionary. Nothing in this class adds to it; it only stands in
    ''' for "no properties", so _properties is never Nothing.
    ''' </summary>
    Protected Shared _emptyProperties As New Dictionary(Of String, Object)

    Public Sub New(ByVal asyncState As Object)
      Me.New(asyncState, False, _emptyProperties)
    End Sub

    Public Sub New(ByVal asyncState As Object, ByVal completedSynchronously As Boolean)
      Me.New(asyncState, completedSynchronously, _emptyProperties)
    End Sub

    ''' <summary>
    ''' All constructors end here. The caller's dictionary is kept by reference, so later changes
    ''' the caller makes to it show through GetProperty.
    ''' </summary>
    Public Sub New(ByVal asyncState As Object, ByVal completedSynchronously As Boolean, ByVal properties As Dictionary(Of String, Object))
      _asyncState = asyncState
      _completedSynchronously = completedSynchronously
      _properties = If(properties, _emptyProperties)
    End Sub

    Public ReadOnly Property AsyncState As Object Implements IAsyncResult.AsyncState
      Get
        Return _asyncState
      End Get
    End Property

    Public ReadOnly Property AsyncWaitHandle As WaitHandle Implements IAsyncResult.AsyncWaitHandle
      Get
        ' The handle is created on first request and starts unsignaled. BeginAsyncRequest
        ' creates it too if needed and sets it when the work finishes.
        Return Me(True)
      End Get
    End Property

    ''' <summary>
    ''' A default indexer, so asyncResult(True) and asyncResult(False) read the handle. True creates
    ''' it when missing; False only looks and may return Nothing. The lock on the instance means
    ''' that the pool thread and a waiting caller asking at the same moment still share one handle.
    ''' This matters because the pool thread sets exactly the handle it got back.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal ensureHandle As Boolean) As EventWaitHandle
      Get
        SyncLock Me
          If (_asyncWaitHandle Is Nothing) AndAlso ensureHandle Then
            ' Manual reset: once BeginAsyncRequest sets it, it stays signalled, so every waiter,
            ' early or late, is released and none consumes the signal.
            _asyncWaitHandle = New EventWaitHandle(False, EventResetMode.ManualReset)
          End If
          Return _asyncWaitHandle
        End SyncLock
      End Get
    End Property

    ''' <summary>
    ''' Every AsyncResult made in this file uses the one-argument constructor, so this is False for
    ''' all of them: the work runs on a pool thread after Begin has returned.
    ''' </summary>
    Public ReadOnly Property CompletedSynchronously As Boolean Implements IAsyncResult.CompletedSynchronously
      Get
        Return _completedSynchronously
      End Get
    End Property

    ''' <summary>
    ''' The Nothing test comes first because Dictionary.ContainsKey throws ArgumentNullException for
    ''' a null key; with it, a null name simply yields defaultValue. A key that is present with
    ''' value Nothing returns Nothing, not defaultValue.
    ''' </summary>
    Public Function GetProperty(ByVal propertyName As String, ByVal defaultValue As Object) As Object
      If (propertyName Is Nothing) OrElse Not _properties.ContainsKey(propertyName) Then
        Return defaultValue
      Else
        Return _properties(propertyName)
      End If
    End Function

    ''' <summary>
    ''' Falls back to defaultValue when the stored value has another type. Example with TProperty
    ''' Integer and default 7: a missing key returns the boxed 7 back, so 7 is returned. A stored
    ''' "5" is a String, not an Integer, so 7 is returned. A stored 5 returns 5. A stored Nothing
    ''' skips the type test, and CType gives 0, not 7.
    ''' </summary>
    Public Function GetProperty(Of TProperty)(ByVal propertyName As String, ByVal defaultValue As TProperty) As TProperty
      Dim value As Object = GetProperty(propertyName, CObj(defaultValue))
      If (value IsNot Nothing) AndAlso Not (TypeOf value Is TProperty) Then
        Return defaultValue
      Else
        Return CType(value, TProperty)
      End If
    End Function

    ''' <summary>
    ''' Completion is read from Result alone. A request whose fnRequest threw never reports True,
    ''' even though its handle is set and its callback has run, and neither does one whose stored
    ''' value reports IsNull. Waiting therefore goes through AsyncWaitHandle, not through polling
    ''' this property.
    ''' </summary>
    Public ReadOnly Property IsCompleted As Boolean Implements IAsyncResult.IsCompleted
      Get
        Return (Result IsNot Nothing) AndAlso Not Result.IsNull
      End Get
    End Property

    ''' <summary>
    ''' Replaces the whole dictionary rather than merging into it; Nothing resets it to the empty
    ''' one.
    ''' </summary>
    Public Sub SetProperties(ByVal properties As Dictionary(Of String, Object))
      _properties = If(properties, _emptyProperties)
    End Sub

  End Class

  ''' <summary>
  ''' Runs a piece of work on a pool thread and holds the calling thread until that work has ended,
  ''' then returns its value or rethrows its exception there. The base class waits by polling the
  ''' handle every millisecond. WinFormsHelper and WPFHelper override Await to keep their message
  ''' loop running between polls, and GetInstance picks one of them by the kind of application.
  ''' </summary>
  Private Class STDalteVik

    Private Shared _singleton As STDalteVik

    ''' <summary>
    ''' Picks the waiter in a fixed order: a WPF application first, then a Windows Forms process
    ''' with at least one open form, and only otherwise the plain base instance. The subclass
    ''' GetInstance functions are Shadows, so they are reached only through the explicit class names
    ''' used here. A Windows Forms process that has not yet shown a form falls to the last branch.
    ''' </summary>
    Public Shared Function GetInstance() As STDalteVik
      If Lib02.Communication.IO.ResourceProvider.ExecutableTypeSelector.IsWpfApplication() Then
        Return WPFHelper.GetInstance
      ElseIf (System.Windows.Forms.Application.OpenForms.Count > 0) Then
        Return WinFormsHelper.GetInstance
      Else
        ' The plain instance is made on the first use of this branch and reused afterwards.
        If (_singleton Is Nothing) Then
          _singleton = New STDalteVik
        End If
        Return _singleton
      End If
    End Function

    ''' <summary>
    ''' The calling thread does not return until action has ended on the pool thread. The Finally
    ''' sets the handle even when action throws, so the waiting loop is always released, and what
    ''' action throws is thrown again on the calling thread.
    ''' </summary>
    Public Sub AsyncAwait(ByVal action As Action)
      ' failure and ewh are locals captured by the lambda, so each call gets its own handle and
      ' its own slot for the exception. ExceptionDispatchInfo keeps the pool thread's stack trace
      ' when the exception is thrown again below.
      Dim failure As System.Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
      Dim ewh As New EventWaitHandle(False, EventResetMode.ManualReset)
      ThreadPool.QueueUserWorkItem(Sub(state)
                                     Try
                                       action()
                                     Catch ex As Exception
                                       failure = System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                                     Finally
                                       ewh.Set()
                                     End Try
                                   End Sub)
      ' Await returns only after the Finally has called Set, so failure already holds whatever the
      ' pool thread captured.
      [Await](ewh)
      ' Null-conditional: nothing is thrown when action completed normally.
      failure?.Throw()
    End Sub

    ''' <summary>
    ''' The same pattern for work that returns a value. result starts as the default of TResult and
    ''' is written on the pool thread before the handle is set. If fnInvoke throws, the rethrow
    ''' below ends the call, so that default is never returned in place of a failure.
    ''' </summary>
    Public Function AsyncAwait(Of TResult)(ByVal fnInvoke As Func(Of TResult)) As TResult
      Dim result As TResult = Nothing
      Dim failure As System.Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
      Dim ewh As New EventWaitHandle(False, EventResetMode.ManualReset)
      ThreadPool.QueueUserWorkItem(Sub(state)
                                     Try
                                       result = fnInvoke()
                                     Catch ex As Exception
                                       failure = System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                                     Finally
                                       ewh.Set()
                                     End Try
                                   End Sub)
      [Await](ewh)
      failure?.Throw()
      Return result
    End Function

    ''' <summary>
    ''' WaitOne(1) gives up after one millisecond, so the loop tries once per millisecond until the
    ''' pool thread calls Set. The method is Overridable so the UI helpers can do message work
    ''' between tries. The base does nothing else, so the calling thread stays blocked for the whole
    ''' request.
    ''' </summary>
    Protected Overridable Sub [Await](ByVal ewh As EventWaitHandle)
      Do While Not ewh.WaitOne(1)
      Loop
    End Sub

  End Class

  ''' <summary>
  ''' The waiter for Windows Forms processes. Its single instance is created when the class is first
  ''' used, so GetInstance needs no check.
  ''' </summary>
  Private Class WinFormsHelper
    Inherits STDalteVik

    Private Shared _singleton As New WinFormsHelper

    Public Shared Shadows Function GetInstance() As WinFormsHelper
      Return _singleton
    End Function

    Protected Overrides Sub [Await](ByVal ewh As EventWaitHandle)
      Do While Not ewh.WaitOne(1)
        ' DoEvents handles the window messages queued so far, so forms keep painting and their
        ' event handlers run while the request is in flight. A handler that starts another
        ' blocking call enters a nested copy of this loop, and the outer call resumes only after
        ' the inner one has returned.
        System.Windows.Forms.Application.DoEvents()
      Loop
    End Sub

  End Class

  ''' <summary>
  ''' The waiter for WPF processes; its Await pumps the dispatcher of the waiting thread between
  ''' polls.
  ''' </summary>
  Private Class WPFHelper
    Inherits STDalteVik

    Private Shared _singleton As WPFHelper

    Public Shared Shadows Function GetInstance() As WPFHelper
      If (_singleton Is Nothing) Then
        ' Only reached when IsWpfApplication has reported True, which STDalteVik.GetInstance
        ' checks first. The instance is built through Dispatcher.Invoke on the application's
        ' dispatcher thread, and Invoke blocks until that construction has finished.
        Dim dispatcher As System.Windows.Threading.Dispatcher = System.Windows.Application.Current.Dispatcher
        _singleton = dispatcher.Invoke(Of WPFHelper)(Function() New WPFHelper)
      End If
      Return _singleton
    End Function

    Protected Overrides Sub [Await](ByVal ewh As EventWaitHandle)
      ' CurrentDispatcher belongs to the thread that is waiting. For a call from the UI thread
      ' this is the application's dispatcher; on another thread WPF returns, or creates, that
      ' thread's own dispatcher.
      Dim dispatcher As System.Windows.Threading.Dispatcher = System.Windows.Threading.Dispatcher.CurrentDispatcher
      Do While Not ewh.WaitOne(1)
        ' Invoking an empty action at Background priority returns only after the dispatcher has
        ' processed everything queued at higher priority, such as input and rendering, which keeps
        ' the UI live during the wait. As with DoEvents, event handlers may run here and start
        ' nested blocking calls.
        dispatcher.Invoke(New Action(Sub()
                                     End Sub), System.Windows.Threading.DispatcherPriority.Background)
      Loop
    End Sub

  End Class

  ''' <summary>
  ''' Chosen once, when FileActions is first used, and kept for the life of the process. If at that
  ''' moment no WPF Application exists and no Windows Forms form is open, the plain STDalteVik is
  ''' kept, and every blocking call then waits without letting the user interface run.
  ''' </summary>
  Private Shared _stdalteVik As STDalteVik = STDalteVik.GetInstance

#Region "Async stuff"

#Region "Base async-infrastructure"

  ''' <summary>
  ''' The entry point for every Begin method whose operation yields a ContentStream. It wraps the
  ''' work in AsyncGenContentStreamResult, the type EndGenContentStream requires. It names the type
  ''' argument explicitly so that the call reaches the worker Sub below and not this overload again.
  ''' The object is returned at once, possibly before the request has started.
  ''' </summary>
  Private Function BeginAsyncRequest(ByVal fnRequest As Func(Of Lib02.Communication.IO.ContentStream), ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As IAsyncResult
    Dim asyncResult As New AsyncGenContentStreamResult(asyncState)
    BeginAsyncRequest(Of Lib02.Communication.IO.ContentStream)(asyncResult, fnRequest, callback)
    Return asyncResult
  End Function

  ''' <summary>
  ''' Used by Begin methods whose result is a Boolean, a Response(Of Boolean) or an Exception. The
  ''' matching End method must TryCast to exactly AsyncResult(Of TResult). For example, an
  ''' IAsyncResult from BeginDelete passed to EndCheckOut fails the cast and reads as False.
  ''' </summary>
  Private Function BeginAsyncRequest(Of TResult)(ByVal fnRequest As Func(Of TResult), ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As IAsyncResult
    Dim asyncResult As New AsyncResult(Of TResult)(asyncState)
    Me.BeginAsyncRequest(Of TResult)(asyncResult, fnRequest, callback)
    Return asyncResult
  End Function

  ''' <summary>
  ''' Queues the request and returns without waiting. On the pool thread the order is fixed: store
  ''' the result, run the callback, set the handle. When the callback runs, Result and IsCompleted
  ''' already show the outcome, so the End method can be called from inside it. A callback that
  ''' waits on AsyncWaitHandle of the same object stays blocked, because the handle is set only
  ''' after the callback returns.
  ''' </summary>
  Private Sub BeginAsyncRequest(Of TResult)(ByVal asyncResult As AsyncResult(Of TResult), ByVal fnRequest As Func(Of TResult), ByVal callback As System.AsyncCallback)
    ThreadPool.QueueUserWorkItem(Sub(state)
                                   Try
                                     ' If fnRequest throws, Result stays Nothing and IsCompleted
                                     ' stays False. The exception is dropped here, since one that
                                     ' escapes a pool thread ends the process. The Finally still
                                     ' runs the callback and sets the handle.
                                     asyncResult.Result = fnRequest()
                                   Catch
                                   Finally
                                     Try
                                       ' An exception from the callback is swallowed, so the
                                       ' handle below is still set.
                                       If (Not (callback) Is Nothing) Then
                                         callback(asyncResult)
                                       End If
                                     Catch
                                     End Try

                                     Try
                                       ' True creates the handle if no caller has asked for it
                                       ' yet, so a caller that asks after this point gets a set
                                       ' handle. The separate Try keeps a failure at this step from
                                       ' escaping the work item.
                                       Dim iwhAsyncWaitHandle As Threading.EventWaitHandle = asyncResult(True)
                                       If (Not (iwhAsyncWaitHandle) Is Nothing) Then
                                         iwhAsyncWaitHandle.Set()
                                       End If
                                     Catch
                                     End Try
                                   End Try
                                 End Sub)

  End Sub

  ''' <summary>
  ''' Shared by every End method whose result is a ContentStream. It does not wait. It returns
  ''' Nothing before the request has finished, after it threw, when Result reports IsNull, or for an
  ''' IAsyncResult that is not an AsyncGenContentStreamResult. Otherwise it returns the stream,
  ''' whose Failure carries any error the Core method returned.
  ''' </summary>
  Private Function EndGenContentStream(ByVal ar As IAsyncResult) As Lib02.Communication.IO.ContentStream

    Dim result As AsyncGenContentStreamResult = TryCast(ar, AsyncGenContentStreamResult)
    If (result IsNot Nothing) AndAlso (result.Result IsNot Nothing) AndAlso (Not (result.Result.IsNull)) _
    Then
      Return result.Result.Target
    Else
      Return Nothing
    End If

  End Function

#End Region

#Region "CancelCheckOut"

#Region "BeginCancelCheckOut"

  ''' <summary>
  ''' The lambda captures info and runs later on a pool thread. The answer is read with
  ''' EndCancelCheckOut.
  ''' </summary>
  Public Function BeginCancelCheckOut(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                                      Optional ByVal callback As System.AsyncCallback = Nothing, _
                                      Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() CancelCheckOutCore(info), _
                             callback, asyncState)

  End Function

  ''' <summary>
  ''' For type-id addressing, the server lookup of the ResourceInfo also happens on the pool thread,
  ''' not during this call.
  ''' </summary>
  Public Function BeginCancelCheckOut(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String, _
                                      Optional ByVal callback As System.AsyncCallback = Nothing, _
                                      Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() CancelCheckOutCore(objectTypeId, objectId), _
                             callback, asyncState)

  End Function

#End Region

  ''' <summary>
  ''' Blocks the caller until the request has run on a pool thread. While waiting, _stdalteVik keeps
  ''' the user interface running, so event handlers may run before this returns. Every other
  ''' non-Begin public operation below follows the same pattern.
  ''' </summary>
  Public Overloads Overrides Function CancelCheckOut(ByVal detail As Lib02.Communication.IO.ResourceInfo) As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() CancelCheckOutCore(detail))

  End Function

  Public Overloads Overrides Function CancelCheckOut(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String) As Lib02.Communication.IO.ContentStream

    ' GetResourceProvider first fetches the ResourceInfo from the server, so this form costs one
    ' more round trip than the ResourceInfo form.
    Return _stdalteVik.AsyncAwait(Function() CancelCheckOutCore(objectTypeId, objectId))

  End Function

#End Region

#Region "CancelCheckOutCore"

  ''' <summary>
  ''' This is the pattern of the ResourceInfo-based Core methods. VerifyArguments checks the named
  ''' parameters, and a failure is converted by CType to the method's return type and handed back
  ''' instead of thrown. The operation itself runs on the provider only when a ResourceProvider
  ''' could be built; a provider failure is returned the same way.
  ''' </summary>
  Private Function CancelCheckOutCore(ByVal detail As Lib02.Communication.IO.ResourceInfo) As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("CancelCheckOut", _
                                                     CParam("detail", detail) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(detail)
    If (respEci.Failure Is Nothing) Then
      Return respEci.Success.CancelCheckOut
    Else
      Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
    End If

  End Function

  ''' <summary>
  ''' For type-id addressing, GetResourceProvider accepts only ObjectTypeId.Resource. Any other type
  ''' id comes back as a NotSupportedException in the failure, which is returned here converted to a
  ''' ContentStream.
  ''' </summary>
  Private Function CancelCheckOutCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                      ByVal objectId As String) _
                                      As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("CancelCheckOut", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                     CParam("objectId", objectId) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(objectTypeId, objectId)
    If (respEci.Failure Is Nothing) Then
      Return respEci.Success.CancelCheckOut
    Else
      Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
    End If

  End Function

#End Region

#Region "EndCancelCheckOut"

  ''' <summary>
  ''' Any ContentStream Begin method's result is accepted here, since all of them create the same
  ''' AsyncGenContentStreamResult; nothing ties it to BeginCancelCheckOut.
  ''' </summary>
  Public Function EndCancelCheckOut(ByVal ar As IAsyncResult) As Lib02.Communication.IO.ContentStream

    Return EndGenContentStream(ar)
  End Function

#End Region

#Region "CheckIn"

#Region "BeginCheckIn"

  ''' <summary>
  ''' major defaults to True and checkInComment to Nothing only on the Begin forms; the blocking
  ''' CheckIn overloads take both explicitly. Both values reach the provider's CheckIn unchanged.
  ''' </summary>
  Public Function BeginCheckIn(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                               Optional ByVal major As Boolean = True, Optional ByVal checkInComment As String = Nothing, _
                               Optional ByVal callback As System.AsyncCallback = Nothing, _
                               Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() CheckInCore(info, major, checkInComment), _
                             callback, asyncState)

  End Function

  ''' <summary>
  ''' callback and asyncState come after the optional check-in values, so passing a callback needs
  ''' either named arguments or explicit values for major and checkInComment.
  ''' </summary>
  Public Function BeginCheckIn(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String, _
                               Optional ByVal major As Boolean = True, Optional ByVal checkInComment As String = Nothing, _
                               Optional ByVal callback As System.AsyncCallback = Nothing, _
                               Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() CheckInCore(objectTypeId, objectId, major, checkInComment), _
                             callback, asyncState)

  End Function

#End Region

  Public Overloads Overrides Function CheckIn(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                              ByVal major As Boolean, ByVal checkInComment As String) _
                                              As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() CheckInCore(detail, major, checkInComment))

  End Function

  Public Overloads Overrides Function CheckIn(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String, _
                                              ByVal major As Boolean, ByVal checkInComment As String) _
                                              As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() CheckInCore(objectTypeId, objectId, major, checkInComment))

  End Function

#Region "CheckInCore"

  ''' <summary>
  ''' Only detail is checked; major and checkInComment are passed through as given, including a
  ''' comment of Nothing.
  ''' </summary>
  Private Function CheckInCore(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                               ByVal major As Boolean, ByVal checkInComment As String) _
                               As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("CheckIn", _
                                                     CParam("detail", detail) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(detail)
    If (respEci.Failure Is Nothing) Then
      Return respEci.Success.CheckIn(major, checkInComment)
    Else
      Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
    End If

  End Function

  ''' <summary>
  ''' Works as the ResourceInfo form does, except that GetResourceProvider first fetches the
  ''' ResourceInfo and fails for any type id other than Resource.
  ''' </summary>
  Private Function CheckInCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String, _
                               ByVal major As Boolean, ByVal checkInComment As String) _
                               As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("CheckIn", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                     CParam("objectId", objectId) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(objectTypeId, objectId)
    If (respEci.Failure Is Nothing) Then
      Return respEci.Success.CheckIn(major, checkInComment)
    Else
      Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
    End If

  End Function

#End Region

#Region "EndCheckIn"

  Public Function EndCheckIn(ByVal ar As IAsyncResult) As Lib02.Communication.IO.ContentStream

    Return EndGenContentStream(ar)
  End Function

#End Region

#End Region

#Region "CheckOut"

#Region "BeginCheckOut"

  ''' <summary>
  ''' Check-out yields a Response(Of Boolean), so the generic BeginAsyncRequest is used with that
  ''' type named, and only EndCheckOut can read the result.
  ''' </summary>
  Public Function BeginCheckOut(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                                Optional ByVal callback As System.AsyncCallback = Nothing, _
                                Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return Me.BeginAsyncRequest(Of Response(Of Boolean))(Function() CheckOutCore(info), _
                                                         callback, asyncState)

  End Function

  Public Function BeginCheckOut(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String, _
                                Optional ByVal callback As System.AsyncCallback = Nothing, _
                                Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return Me.BeginAsyncRequest(Of Response(Of Boolean))(Function() CheckOutCore(objectTypeId, objectId), _
                                                         callback, asyncState)

  End Function

#End Region

  ''' <summary>
  ''' Blocks until CheckOutCore has run. The returned Response holds either True or a failure,
  ''' because the provider overload of CheckOutCore never passes on a plain False.
  ''' </summary>
  Public Overloads Overrides Function CheckOut(ByVal detail As Lib02.Communication.IO.ResourceInfo) As Response(Of Boolean)

    Return _stdalteVik.AsyncAwait(Function() CheckOutCore(detail))

  End Function

  Public Overloads Overrides Function CheckOut(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String) As Response(Of Boolean)

    Return _stdalteVik.AsyncAwait(Function() CheckOutCore(objectTypeId, objectId))

  End Function

#Region "CheckOutCore"

  ''' <summary>
  ''' Both argument forms funnel into the provider overload below, which holds the result mapping.
  ''' </summary>
  Private Function CheckOutCore(ByVal detail As Lib02.Communication.IO.ResourceInfo) As Response(Of Boolean)

    Dim vaRes As NullableException = VerifyArguments("CheckOut", _
                                                     CParam("detail", detail) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Response(Of Boolean))
    Else
      vaRes = Nothing
    End If

    Return CheckOutCore(GetResourceProvider(detail))

  End Function

  Private Function CheckOutCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String) As Response(Of Boolean)

    Dim vaRes As NullableException = VerifyArguments("CheckOut", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                     CParam("objectId", objectId) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Response(Of Boolean))
    Else
      vaRes = Nothing
    End If

    Return CheckOutCore(GetResourceProvider(objectTypeId, objectId))

  End Function

  ''' <summary>
  ''' Maps the provider's QualifiedCheckOut to either True or a failure. Nothing, and a Response
  ''' whose Success is False, both become a ContentStreamException with ERRORCODE_UNSPECIFIED, and a
  ''' Response with a Failure passes that failure on. Example: Success False with Failure Nothing
  ''' gives the "unknown reason" exception, so a caller never sees False without an error attached.
  ''' </summary>
  Private Function CheckOutCore(ByVal provider As Response(Of ResourceProvider)) As Response(Of Boolean)

    If (provider.Failure Is Nothing) Then

      Dim result As Response(Of Boolean) = provider.Success.QualifiedCheckOut

      If (result Is Nothing) Then
        Return New Lib02.Communication.IO.ContentStream.ContentStreamException("Unable to check out for unknown reason.", PatConstants.enumReturnCode.ERRORCODE_UNSPECIFIED)
      ElseIf result.Failure IsNot Nothing Then
        Return result.Failure
      ElseIf (result.Success) _
      Then
        Return True
      Else
        Return New Lib02.Communication.IO.ContentStream.ContentStreamException("Unable to check out for unknown reason.", PatConstants.enumReturnCode.ERRORCODE_UNSPECIFIED)
      End If

    Else
      Return CType(provider.Failure, Response(Of Boolean))
    End If

  End Function

#End Region

#Region "EndCheckOut"

  ''' <summary>
  ''' Unlike EndGenContentStream, this does not test IsNull. When the cast fails or no Result was
  ''' stored (the request is not finished yet, or it threw), it returns False converted to a
  ''' Response. Otherwise it returns the stored Target as it is.
  ''' </summary>
  Public Function EndCheckOut(ByVal ar As IAsyncResult) As Response(Of Boolean)

    Dim result As AsyncResult(Of Response(Of Boolean)) = TryCast(ar, AsyncResult(Of Response(Of Boolean)))
    If (result Is Nothing) OrElse (result.Result Is Nothing) Then
      Return False
    Else
      Return result.Result.Target
    End If

  End Function

#End Region

#End Region

#Region "Create"

#Region "BeginCreate"

  ''' <summary>
  ''' content, the reader and the writer may all be Nothing. The two delegates go to
  ''' GetResourceProvider together with the info. The outcome is read with EndCreate.
  ''' </summary>
  Public Function BeginCreate(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                              Optional ByVal content As Stream = Nothing, _
                              Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                              Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, _
                              Optional ByVal callback As System.AsyncCallback = Nothing, _
                              Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() CreateCore(info, content, dbObjectReader, dbObjectWriter), _
                             callback, asyncState)

  End Function

  ''' <summary>
  ''' Creates a file in a predefined folder by name. The work goes straight to the current
  ''' ServerConnection, without a ResourceProvider.
  ''' </summary>
  Public Function BeginCreate(Of TStream As Stream)(ByVal objectTypeId As Lib02.Communication.ObjectTypeId.PredefinedFolder, _
                                                        ByVal fileName As String, _
                                                        Optional ByVal content As Stream = Nothing, _
                                                        Optional ByVal callback As System.AsyncCallback = Nothing, _
                                                        Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() CreateCore(objectTypeId, fileName, content), _
                             callback, asyncState)

  End Function

  ''' <summary>
  ''' Creates a resource from separate fields. CreateCore assembles a ResourceInfo from them
  ''' locally, so no server lookup precedes the create.
  ''' </summary>
  Public Function BeginCreate(ByVal objectTypeId As Lib02.Communication.ObjectTypeId.Resource, _
                              ByVal name As String, _
                              ByVal lan As String, _
                              ByVal storage As String, _
                              ByVal container As String, _
                              ByVal mimeType As String, _
                              Optional ByVal content As Stream = Nothing, _
                              Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                              Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, _
                              Optional ByVal callback As System.AsyncCallback = Nothing, _
                              Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() CreateCore(objectTypeId, name, lan, storage, container, mimeType, content, dbObjectReader, dbObjectWriter), _
                             callback, asyncState)

  End Function

#End Region

  ''' <summary>
  ''' Overrides the base signature and forwards to the overload below with no reader or writer, so
  ''' both paths block the same way.
  ''' </summary>
  Public Overloads Overrides Function Create(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                             Optional ByVal content As Stream = Nothing) As Lib02.Communication.IO.ContentStream

    Return Create(detail, content, Nothing, Nothing)

  End Function

  Public Overloads Function Create(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                    Optional ByVal content As Stream = Nothing, _
                                    Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                    Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() CreateCore(detail, content, dbObjectReader, dbObjectWriter))

  End Function

  Public Overloads Overrides Function Create(ByVal objectTypeId As Lib02.Communication.ObjectTypeId.PredefinedFolder, _
                                             ByVal fileName As String, _
                                             Optional ByVal content As Stream = Nothing) As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() CreateCore(objectTypeId, fileName, content))

  End Function

  Public Overloads Function Create(ByVal objectTypeId As Lib02.Communication.ObjectTypeId.Resource, _
                                   ByVal name As String, _
                                   ByVal lan As String, _
                                   ByVal storage As String, _
                                   ByVal container As String, _
                                   ByVal mimeType As String, _
                                   Optional ByVal content As Stream = Nothing, _
                                   Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                   Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() CreateCore(objectTypeId, name, lan, storage, container, mimeType, content, dbObjectReader, dbObjectWriter))

  End Function

#Region "CreateCore"

  ''' <summary>
  ''' content is not among the checked arguments, so Nothing reaches CreateDocument as it is. The
  ''' reader and writer are handed to the provider when it is built.
  ''' </summary>
  Private Function CreateCore(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                              ByVal content As Stream, _
                              ByVal dbObjectReader As System.Func(Of Byte()), _
                              ByVal dbObjectWriter As System.Action(Of Byte())) _
                              As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("Create", _
                                                     CParam("detail", detail) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(detail, dbObjectReader, dbObjectWriter)
    If (respEci.Failure Is Nothing) Then
      Return respEci.Success.CreateDocument(content)
    Else
      Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
    End If

  End Function

  ''' <summary>
  ''' CurrentServerConnection is read first and passed to VerifyArguments with the arguments, so it
  ''' goes through the same check before scn.File is used below.
  ''' </summary>
  Private Function CreateCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId.PredefinedFolder, _
                              ByVal fileName As String, _
                              ByVal content As Stream) _
                              As Lib02.Communication.IO.ContentStream

    Dim scn As Lib02.Communication.ServerConnection = Lib02.Communication.ServerConnection.CurrentServerConnection
    Dim vaRes As NullableException = VerifyArguments("Create", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                     CParam("fileName", fileName), _
                                                     CParam("CurrentServerConnection", scn) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Return scn.File.Create(objectTypeId, fileName, content)

  End Function

  ''' <summary>
  ''' There is no argument check here. The fields are placed into a new ResourceInfo together with
  ''' the firm from AlgCls.allSettings and the type id as a string. The ResourceInfo overload then
  ''' checks that object and performs the create.
  ''' </summary>
  Private Function CreateCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId.Resource, _
                              ByVal name As String, _
                              ByVal lan As String, _
                              ByVal storage As String, _
                              ByVal container As String, _
                              ByVal mimeType As String, _
                              ByVal content As Stream, _
                              ByVal dbObjectReader As System.Func(Of Byte()), _
                              ByVal dbObjectWriter As System.Action(Of Byte())) _
                              As Lib02.Communication.IO.ContentStream

    Return CreateCore(New Lib02.Communication.IO.ResourceInfo(AlgCls.allSettings.Firm, objectTypeId.ToString, Nothing, Nothing, Nothing, False, name, lan, storage, container, mimeType, CType(Nothing, Byte())), content, dbObjectReader, dbObjectWriter)

  End Function

#End Region

#Region "EndCreate"

  Public Function EndCreate(ByVal ar As IAsyncResult) As Lib02.Communication.IO.ContentStream
    Return EndGenContentStream(ar)
  End Function

#End Region

#End Region

#Region "Delete"

#Region "BeginDelete"

  ''' <summary>
  ''' Delete yields an Exception, not a ContentStream, so the generic BeginAsyncRequest is used with
  ''' Exception named, and EndDelete must read the result. allVersions defaults to True here and on
  ''' the blocking forms.
  ''' </summary>
  Public Function BeginDelete(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                              Optional ByVal allVersions As Boolean = True, _
                              Optional ByVal callback As System.AsyncCallback = Nothing, _
                              Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return Me.BeginAsyncRequest(Of Exception)(Function() DeleteCore(info, allVersions), _
                                              callback, asyncState)

  End Function

  Public Function BeginDelete(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String, _
                              Optional ByVal allVersions As Boolean = True, _
                              Optional ByVal callback As System.AsyncCallback = Nothing, _
                              Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return Me.BeginAsyncRequest(Of Exception)(Function() DeleteCore(objectTypeId, objectId, allVersions), _
                                              callback, asyncState)

  End Function

#End Region

  Public Overloads Overrides Function Delete(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                              Optional ByVal allVersions As Boolean = True) As Exception

    Return _stdalteVik.AsyncAwait(Function() DeleteCore(detail, allVersions))

  End Function

  Public Overloads Overrides Function Delete(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String, _
                                              Optional ByVal allVersions As Boolean = True) As Exception

    Return _stdalteVik.AsyncAwait(Function() DeleteCore(objectTypeId, objectId, allVersions))

  End Function

#Region "DeleteCore"

  ''' <summary>
  ''' Because the return type is Exception, the verification failure is returned as it is, with no
  ''' conversion.
  ''' </summary>
  Private Overloads Function DeleteCore(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                        ByVal allVersions As Boolean) As Exception

    Dim vaRes As NullableException = VerifyArguments("Delete", _
                                                     CParam("detail", detail) _
                                                     )
    If (vaRes.HasFailure) Then
      Return vaRes.Failure
    Else
      vaRes = Nothing
    End If

    Return DeleteCore(GetResourceProvider(detail), allVersions)

  End Function

  ''' <summary>
  ''' Resource type ids go through a ResourceProvider. Every other type id is deleted through the
  ''' current ServerConnection's File member, after a second VerifyArguments on that connection.
  ''' </summary>
  Private Overloads Function DeleteCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                        ByVal objectId As String, _
                                        ByVal allVersions As Boolean) As Exception

    Dim vaRes As NullableException = VerifyArguments("Delete", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                     CParam("objectId", objectId) _
                                                     )
    If (vaRes.HasFailure) Then
      Return vaRes.Failure
    Else
      vaRes = Nothing
    End If

    If (TypeOf objectTypeId Is Lib02.Communication.ObjectTypeId.Resource) Then
      Return DeleteCore(GetResourceProvider(objectTypeId, objectId), allVersions)
    Else

      Dim scn As Lib02.Communication.ServerConnection = Lib02.Communication.ServerConnection.CurrentServerConnection
      vaRes = VerifyArguments("Delete", _
                              CParam("CurrentServerConnection", scn) _
                              )
      If (vaRes.HasFailure) Then
        Return vaRes.Failure
      Else
        vaRes = Nothing
      End If

      Return scn.File.Delete(objectTypeId, objectId, allVersions)

    End If

  End Function

  ''' <summary>
  ''' Returns the provider's DeleteDocument result, or the failure that kept the provider from being
  ''' built; either way the error is a returned value.
  ''' </summary>
  Private Overloads Function DeleteCore(ByVal provider As Response(Of ResourceProvider), _
                                        ByVal allVersions As Boolean) As Exception

    If (provider.Failure Is Nothing) Then
      Return provider.Success.DeleteDocument(allVersions)
    Else
      Return provider.Failure
    End If

  End Function

#End Region

#Region "EndDelete"

  ''' <summary>
  ''' Returns Nothing in three cases: the stored value was Nothing or reported IsNull; no value was
  ''' stored because the request has not finished or threw; or ar came from another Begin method. A
  ''' Nothing here therefore does not by itself show that the delete ran.
  ''' </summary>
  Public Function EndDelete(ByVal ar As IAsyncResult) As Exception

    Dim result As AsyncResult(Of Exception) = TryCast(ar, AsyncResult(Of Exception))
    If (result IsNot Nothing) AndAlso (result.Result IsNot Nothing) AndAlso (Not (result.Result.IsNull)) _
    Then
      Return result.Result.Target
    Else
      Return Nothing
    End If

  End Function

#End Region

#End Region

#Region "GetAllVersions"

#Region "BeginGetAllVersions"

  ''' <summary>
  ''' The versions come back as a ContentStream, read with EndGetAllVersions.
  ''' </summary>
  Public Function BeginGetAllVersions(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                                      Optional ByVal callback As System.AsyncCallback = Nothing, _
                                      Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() GetAllVersionsCore(info), _
                             callback, asyncState)

  End Function

  Public Function BeginGetAllVersions(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                    ByVal objectId As String, _
                                      Optional ByVal callback As System.AsyncCallback = Nothing, _
                                      Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() GetAllVersionsCore(objectTypeId, objectId), _
                             callback, asyncState)

  End Function

#End Region

#Region "EndGetAllVersions"

  Public Function EndGetAllVersions(ByVal ar As IAsyncResult) As Lib02.Communication.IO.ContentStream
    Return EndGenContentStream(ar)
  End Function

#End Region

#Region "GetAllVersionsCore"

  Public Overloads Overrides Function GetAllVersions(ByVal detail As Lib02.Communication.IO.ResourceInfo) As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() GetAllVersionsCore(detail))

  End Function

  ''' <summary>
  ''' The ResourceInfo form always goes through a provider built without a reader or writer.
  ''' </summary>
  Private Overloads Function GetAllVersionsCore(ByVal detail As Lib02.Communication.IO.ResourceInfo) As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("GetAllVersions", _
                                                     CParam("detail", detail) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(detail)
    If (respEci.Failure Is Nothing) Then
      Return respEci.Success.GetAllVersions
    Else
      Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
    End If

  End Function

  Public Overloads Overrides Function GetAllVersions(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                                     ByVal objectId As String) As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() GetAllVersionsCore(objectTypeId, objectId))

  End Function

  ''' <summary>
  ''' Unlike the ResourceInfo form, this form branches on the type id. A Resource goes through a
  ''' ResourceProvider; anything else is asked of the current ServerConnection's File member.
  ''' </summary>
  Private Overloads Function GetAllVersionsCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                                  ByVal objectId As String) As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("GetAllVersions", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                     CParam("objectId", objectId) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    If (TypeOf objectTypeId Is Lib02.Communication.ObjectTypeId.Resource) Then

      Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(objectTypeId, objectId)
      If (respEci.Failure Is Nothing) Then
        Return respEci.Success.GetAllVersions
      Else
        Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
      End If

    Else

      Dim scn As Lib02.Communication.ServerConnection = Lib02.Communication.ServerConnection.CurrentServerConnection
      vaRes = VerifyArguments("GetContentStream", _
                              CParam("CurrentServerConnection", scn) _
                              )
      If (vaRes.HasFailure) Then
        Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
      Else
        vaRes = Nothing
      End If

      Return scn.File.GetAllVersions(objectTypeId, objectId)

    End If

  End Function

#End Region

#End Region

#Region "GetContentStream"

#Region "BeginGetContentStream"

  ''' <summary>
  ''' A convenience form that reads into a MemoryStream. The factory lambda makes a new stream each
  ''' time it is invoked.
  ''' </summary>
  Public Function BeginGetContentStream(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                                        Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                        Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, _
                                        Optional ByVal callback As System.AsyncCallback = Nothing, _
                                        Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginGetContentStream(Of System.IO.MemoryStream)(info, Function() New MemoryStream, dbObjectReader, dbObjectWriter, callback, asyncState)

  End Function

  ''' <summary>
  ''' streamFactory supplies the stream the content is written into, so the caller chooses its type.
  ''' TStream is carried through to the provider's GetContentStream.
  ''' </summary>
  Public Function BeginGetContentStream(Of TStream As Stream)(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                                                              ByVal streamFactory As System.Func(Of TStream), _
                                                              Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                                              Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, _
                                                              Optional ByVal callback As System.AsyncCallback = Nothing, _
                                                              Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() GetContentStreamCore(Of TStream)(info, streamFactory, dbObjectReader, dbObjectWriter), _
                             callback, asyncState)

  End Function

  Public Function BeginGetContentStream(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                        ByVal objectId As String, _
                                        Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                        Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, _
                                        Optional ByVal callback As System.AsyncCallback = Nothing, _
                                        Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginGetContentStream(Of System.IO.MemoryStream)(objectTypeId, objectId, Function() New MemoryStream, dbObjectReader, dbObjectWriter, callback, asyncState)

  End Function

  ''' <summary>
  ''' Downloads into a file at targetPath. The Core creates the file, keeps it only when the content
  ''' landed in it, and otherwise hands it to FileActions.Delete.
  ''' </summary>
  Public Function BeginGetContentStream(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                        ByVal objectId As String, _
                                        ByVal targetPath As String, _
                                        Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                        Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, _
                                        Optional ByVal callback As System.AsyncCallback = Nothing, _
                                        Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() GetContentStreamCore(objectTypeId, objectId, targetPath, dbObjectReader, dbObjectWriter), _
                             callback, asyncState)

  End Function

  Public Function BeginGetContentStream(Of TStream As Stream)(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                                              ByVal objectId As String, _
                                                              ByVal streamFactory As System.Func(Of TStream), _
                                                              Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                                              Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, _
                                                              Optional ByVal callback As System.AsyncCallback = Nothing, _
                                                              Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() GetContentStreamCore(Of TStream)(objectTypeId, objectId, streamFactory, dbObjectReader, dbObjectWriter), _
                             callback, asyncState)

  End Function

#End Region

#Region "EndGetContentStream"

  Public Function EndGetContentStream(ByVal ar As IAsyncResult) As Lib02.Communication.IO.ContentStream

    Return EndGenContentStream(ar)
  End Function

#End Region

#Region "GetContentStreamCore"

#Region "BeginGetContentStream(detail)"

  ''' <summary>
  ''' The MemoryStream forms supply their own factory here, which is why the Core leaves the factory
  ''' out of its check for that stream type.
  ''' </summary>
  Public Overloads Function GetContentStream(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                           Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                           Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) _
                                           As Lib02.Communication.IO.ContentStream

    Return GetContentStream(Of System.IO.MemoryStream)(detail, Function() New MemoryStream, dbObjectReader, dbObjectWriter)

  End Function

  ''' <summary>
  ''' Overrides the base signature and forwards with Nothing for the reader and writer.
  ''' </summary>
  Public Overloads Overrides Function GetContentStream(Of TStream As Stream)(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                                                               ByVal streamFactory As System.Func(Of TStream)) _
                                                                               As Lib02.Communication.IO.ContentStream

    Return GetContentStream(Of TStream)(detail, streamFactory, Nothing, Nothing)

  End Function

  Public Overloads Function GetContentStream(Of TStream As Stream)(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                                                     ByVal streamFactory As System.Func(Of TStream), _
                                                                     Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                                                     Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) _
                                                                     As Lib02.Communication.IO.ContentStream
    Return _stdalteVik.AsyncAwait(Function() GetContentStreamCore(Of TStream)(detail, streamFactory, dbObjectReader, dbObjectWriter))

  End Function

#End Region

#Region "BeginGetContentStream(objectTypeId, objectId)"

  Public Overloads Function GetContentStream(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                           ByVal objectId As String, _
                                           Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                           Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) _
                                           As Lib02.Communication.IO.ContentStream

    Return GetContentStream(Of System.IO.MemoryStream)(objectTypeId, objectId, Function() New MemoryStream, dbObjectReader, dbObjectWriter)

  End Function

  Public Overloads Function GetContentStream(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                    ByVal objectId As String, _
                                    ByVal targetPath As String, _
                                    Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                    Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) _
                                    As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() GetContentStreamCore(objectTypeId, objectId, targetPath, dbObjectReader, dbObjectWriter))

  End Function

  Public Overloads Overrides Function GetContentStream(Of TStream As Stream)(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                                                               ByVal objectId As String, _
                                                                               ByVal streamFactory As System.Func(Of TStream)) _
                                                                               As Lib02.Communication.IO.ContentStream

    Return GetContentStream(Of TStream)(objectTypeId, objectId, streamFactory, Nothing, Nothing)

  End Function

  ''' <summary>
  ''' Overridable, so a subclass can change how every type-id content read blocks; the non-generic
  ''' and override forms above all end here.
  ''' </summary>
  Public Overridable Overloads Function GetContentStream(Of TStream As Stream)(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                                                                 ByVal objectId As String, _
                                                                                 ByVal streamFactory As System.Func(Of TStream), _
                                                                                 Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                                                                 Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) _
                                                                                 As Lib02.Communication.IO.ContentStream
    Return _stdalteVik.AsyncAwait(Function() GetContentStreamCore(Of TStream)(objectTypeId, objectId, streamFactory, dbObjectReader, dbObjectWriter))

  End Function

#End Region

#End Region

#Region "GetContentStreamCore"

  ''' <summary>
  ''' The factory is checked only when TStream is not MemoryStream. For MemoryStream the If yields
  ''' Nothing in its place, so the forms that make their own MemoryStream factory are not checked
  ''' for it. The reader and writer go to the provider, and the factory goes to its
  ''' GetContentStream.
  ''' </summary>
  Private Function GetContentStreamCore(Of TStream As Stream)(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                                                ByVal streamFactory As System.Func(Of TStream), _
                                                                ByVal dbObjectReader As System.Func(Of Byte()), _
                                                                ByVal dbObjectWriter As System.Action(Of Byte())) _
                                                                As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("GetContentStream", _
                                                     CParam("detail", detail), _
                                                     If((GetType(TStream) Is GetType(System.IO.MemoryStream)), _
                                                        Nothing, _
                                                        CParam("streamFactory", streamFactory)) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(detail, dbObjectReader, dbObjectWriter)
    If (respEci.Failure Is Nothing) Then
      Return respEci.Success.GetContentStream(Of TStream)(streamFactory)
    Else
      Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
    End If

  End Function

  ''' <summary>
  ''' Writes the content into a file. Only targetPath is checked here. The type id and object id are
  ''' checked by the generic Core called below, which receives a factory that always returns the
  ''' same FileStream.
  ''' </summary>
  Private Function GetContentStreamCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                    ByVal objectId As String, _
                                    ByVal targetPath As String, _
                                    ByVal dbObjectReader As System.Func(Of Byte()), _
                                    ByVal dbObjectWriter As System.Action(Of Byte())) _
                                    As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("GetContentStream", _
                                                     CParam("targetPath", targetPath) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Dim fs As FileStream = Nothing
    Try
      ' The file is created before the request runs, so it exists even when the object turns out
      ' to have no content.
      fs = Lib02.Communication.FileActions.CreateFile(targetPath)
      Dim cs As ContentStream = GetContentStreamCore(Of System.IO.FileStream)(objectTypeId, objectId, Function() fs, dbObjectReader, dbObjectWriter)

      ' The comparison is by reference. When the provider wrote into fs, the data is flushed and
      ' the stream stays open as the returned content for the caller to dispose, as DownloadDll
      ' does. When the content is any other stream or Nothing, the created file is handed to
      ' FileActions.Delete.
      If (cs.Content Is fs) Then
        fs.Flush()
      Else
        Lib02.Communication.FileActions.Delete(fs)
      End If

      Return cs

    Catch ex As Exception
      ' Any exception, including one from CreateFile while fs is still Nothing, is returned as a
      ' ContentStream instead of thrown. The file is handed to Delete only if it was created.
      If (fs IsNot Nothing) Then Lib02.Communication.FileActions.Delete(fs)
      Return CType(ex, Lib02.Communication.IO.ContentStream)
    End Try

  End Function

  ''' <summary>
  ''' Resource ids go through a provider built with the reader and writer. Other type ids go through
  ''' the current ServerConnection, which receives the factory but not the reader or writer.
  ''' </summary>
  Private Function GetContentStreamCore(Of TStream As Stream)(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                                                ByVal objectId As String, _
                                                                ByVal streamFactory As System.Func(Of TStream), _
                                                                ByVal dbObjectReader As System.Func(Of Byte()), _
                                                                ByVal dbObjectWriter As System.Action(Of Byte())) _
                                                                As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("GetContentStream", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                     CParam("objectId", objectId), _
                                                     If((GetType(TStream) Is GetType(System.IO.MemoryStream)), _
                                                        Nothing, _
                                                        CParam("streamFactory", streamFactory)) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    If (TypeOf objectTypeId Is Lib02.Communication.ObjectTypeId.Resource) Then
      Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(objectTypeId, objectId, dbObjectReader, dbObjectWriter)
      If (respEci.Failure Is Nothing) Then
        Return respEci.Success.GetContentStream(Of TStream)(streamFactory)
      Else
        Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
      End If

    Else

      Dim scn As Lib02.Communication.ServerConnection = Lib02.Communication.ServerConnection.CurrentServerConnection
      vaRes = VerifyArguments("GetContentStream", _
                              CParam("CurrentServerConnection", scn) _
                              )
      If (vaRes.HasFailure) Then
        Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
      Else
        vaRes = Nothing
      End If

      Return scn.File.GetContentStream(Of TStream)(objectTypeId, objectId, streamFactory)

    End If

  End Function

#End Region

#End Region

#Region "GetObject"

#Region "BeginGetObject"

  ''' <summary>
  ''' Fetches the object itself as a ContentStream, read with EndGetObject.
  ''' </summary>
  Public Function BeginGetObject(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                                      Optional ByVal callback As System.AsyncCallback = Nothing, _
                                      Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() GetObjectCore(info), _
                             callback, asyncState)

  End Function

  Public Function BeginGetObject(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                 ByVal objectId As String, _
                                   Optional ByVal callback As System.AsyncCallback = Nothing, _
                                   Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() GetObjectCore(objectTypeId, objectId), _
                             callback, asyncState)

  End Function

#End Region

#Region "EndGetObject"

  Public Function EndGetObject(ByVal ar As IAsyncResult) As Lib02.Communication.IO.ContentStream
    Return EndGenContentStream(ar)
  End Function

#End Region

#Region "GetObjectCore"

  Public Overloads Overrides Function GetObject(ByVal detail As Lib02.Communication.IO.ResourceInfo) As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() GetObjectCore(detail))

  End Function

  Public Overloads Overrides Function GetObject(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                                      ByVal objectId As String) As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() GetObjectCore(objectTypeId, objectId))

  End Function

  Private Overloads Function GetObjectCore(ByVal detail As Lib02.Communication.IO.ResourceInfo) As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("GetObject", _
                                                     CParam("detail", detail) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(detail)
    If (respEci.Failure Is Nothing) Then
      Return respEci.Success.GetObject
    Else
      Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
    End If

  End Function

  Private Overloads Function GetObjectCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                                          ByVal objectId As String) As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("GetObject", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                     CParam("objectId", objectId) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    ' The GetObject signatures take no reader or writer, so the provider here is built without
    ' them.
    If (TypeOf objectTypeId Is Lib02.Communication.ObjectTypeId.Resource) Then
      Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(objectTypeId, objectId)
      If (respEci.Failure Is Nothing) Then
        Return respEci.Success.GetObject
      Else
        Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
      End If

    Else

      Dim scn As Lib02.Communication.ServerConnection = Lib02.Communication.ServerConnection.CurrentServerConnection
      vaRes = VerifyArguments("GetContentStream", _
                              CParam("CurrentServerConnection", scn) _
                              )
      If (vaRes.HasFailure) Then
        Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
      Else
        vaRes = Nothing
      End If

      Return scn.File.GetObject(objectTypeId, objectId)

    End If

  End Function

#End Region

#End Region

#Region "GetRendition"

#Region "BeginGetRendition"

  ''' <summary>
  ''' streamId selects the rendition. This form reads it into a new MemoryStream through the generic
  ''' overload.
  ''' </summary>
  Public Function BeginGetRendition(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                                    ByVal streamId As String, _
                                    Optional ByVal callback As System.AsyncCallback = Nothing, _
                                    Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginGetRendition(Of System.IO.MemoryStream)(info, streamId, Function() New MemoryStream, callback, asyncState)

  End Function

  Public Function BeginGetRendition(Of TStream As Stream)(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                                                            ByVal streamId As String, _
                                                            ByVal streamFactory As System.Func(Of TStream), _
                                                                      Optional ByVal callback As System.AsyncCallback = Nothing, _
                                                                      Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() GetRenditionCore(Of TStream)(info, streamId, streamFactory), _
                             callback, asyncState)

  End Function

  Public Function BeginGetRendition(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                            ByVal objectId As String, _
                                            ByVal streamId As String, _
                                            Optional ByVal callback As System.AsyncCallback = Nothing, _
                                            Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginGetRendition(Of System.IO.MemoryStream)(objectTypeId, objectId, streamId, Function() New MemoryStream, callback, asyncState)

  End Function

  ''' <summary>
  ''' Writes the rendition to targetPath, keeping or deleting the file the same way the content
  ''' download does.
  ''' </summary>
  Public Function BeginGetRendition(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                    ByVal objectId As String, _
                                    ByVal streamId As String, _
                                    ByVal targetPath As String, _
                                    Optional ByVal callback As System.AsyncCallback = Nothing, _
                                    Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() GetRenditionCore(objectTypeId, objectId, streamId, targetPath), _
                             callback, asyncState)

  End Function

  Public Function BeginGetRendition(Of TStream As Stream)(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                                ByVal objectId As String, _
                                                ByVal streamId As String, _
                                                ByVal streamFactory As System.Func(Of TStream), _
                                                          Optional ByVal callback As System.AsyncCallback = Nothing, _
                                                          Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() GetRenditionCore(Of TStream)(objectTypeId, objectId, streamId, streamFactory), _
                             callback, asyncState)

  End Function

#End Region

#Region "EndGetRendition"

  Public Function EndGetRendition(ByVal ar As IAsyncResult) As Lib02.Communication.IO.ContentStream

    Return EndGenContentStream(ar)
  End Function

#End Region

#Region "GetRenditionCore"

#Region " BeginGetRendition(detail, streamId, streamFactory)"

  ''' <summary>
  ''' The blocking forms mirror those of GetContentStream, but none of them takes a reader or
  ''' writer.
  ''' </summary>
  Public Overloads Function GetRendition(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                                  ByVal streamId As String) _
                                                  As Lib02.Communication.IO.ContentStream

    Return GetRendition(Of System.IO.MemoryStream)(detail, streamId, Function() New MemoryStream)

  End Function

  Public Overloads Overrides Function GetRendition(Of TStream As Stream)(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                                                    ByVal streamId As String, _
                                                                    ByVal streamFactory As System.Func(Of TStream)) _
                                                                    As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() GetRenditionCore(Of TStream)(detail, streamId, streamFactory))

  End Function

#End Region

#Region "BeginGetRendition(objectTypeId, objectId, streamId, streamFactory)"

  Public Overloads Function GetRendition(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                               ByVal objectId As String, _
                               ByVal streamId As String) _
                               As Lib02.Communication.IO.ContentStream

    Return GetRendition(Of System.IO.MemoryStream)(objectTypeId, objectId, streamId, Function() New MemoryStream)

  End Function

  Public Overloads Function GetRendition(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                               ByVal objectId As String, _
                               ByVal streamId As String, _
                               ByVal targetPath As String) _
                               As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() GetRenditionCore(objectTypeId, objectId, streamId, targetPath))

  End Function

  Public Overloads Overrides Function GetRendition(Of TStream As Stream)(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                                                ByVal objectId As String, _
                                                                ByVal streamId As String, _
                                                                ByVal streamFactory As System.Func(Of TStream)) _
                                                                As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() GetRenditionCore(Of TStream)(objectTypeId, objectId, streamId, streamFactory))

  End Function

#End Region

#End Region

#Region "GetRenditionCore"

#Region " BeginGetRendition(detail, streamId, streamFactory)"

  ''' <summary>
  ''' streamId is checked in every form, and the factory only for stream types other than
  ''' MemoryStream. The provider is built from detail alone.
  ''' </summary>
  Private Function GetRenditionCore(Of TStream As Stream)(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                                              ByVal streamId As String, _
                                                              ByVal streamFactory As System.Func(Of TStream)) _
                                                              As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("GetRendition", _
                                                     CParam("detail", detail), _
                                                     CParam("streamId", streamId), _
                                                     If((GetType(TStream) Is GetType(System.IO.MemoryStream)), _
                                                        Nothing, _
                                                        CParam("streamFactory", streamFactory)) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(detail)
    If (respEci.Failure Is Nothing) Then
      Return respEci.Success.GetRendition(Of TStream)(streamId, streamFactory)
    Else
      Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
    End If

  End Function

#End Region

#Region " BeginGetRendition(objectTypeId, objectId, streamId, streamFactory)"

  ''' <summary>
  ''' Only targetPath is checked here. The file is created first, then flushed and returned when the
  ''' rendition was written into it, and otherwise handed to Delete. DownloadDll calls this through
  ''' GetRendition for each rendition it saves.
  ''' </summary>
  Private Function GetRenditionCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                    ByVal objectId As String, _
                                    ByVal streamId As String, _
                                    ByVal targetPath As String) _
                                    As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("GetRendition", _
                                                     CParam("targetPath", targetPath) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Dim fs As FileStream = Nothing
    Try
      fs = Lib02.Communication.FileActions.CreateFile(targetPath)
      Dim cs As ContentStream = GetRenditionCore(Of System.IO.FileStream)(objectTypeId, objectId, streamId, Function() fs)

      If (cs.Content Is fs) Then
        fs.Flush()
      Else
        Lib02.Communication.FileActions.Delete(fs)
      End If

      Return cs

    Catch ex As Exception
      If (fs IsNot Nothing) Then Lib02.Communication.FileActions.Delete(fs)
      Return CType(ex, Lib02.Communication.IO.ContentStream)
    End Try

  End Function

  ''' <summary>
  ''' Resource ids go through a provider. Other type ids call the current ServerConnection's
  ''' GetRendition with the same streamId and factory.
  ''' </summary>
  Private Function GetRenditionCore(Of TStream As Stream)(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                                    ByVal objectId As String, _
                                                    ByVal streamId As String, _
                                                    ByVal streamFactory As System.Func(Of TStream)) _
                                                    As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("GetRendition", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                     CParam("objectId", objectId), _
                                                     CParam("streamId", streamId), _
                                                     If((GetType(TStream) Is GetType(System.IO.MemoryStream)), _
                                                        Nothing, _
                                                        CParam("streamFactory", streamFactory)) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    If (TypeOf objectTypeId Is Lib02.Communication.ObjectTypeId.Resource) Then
      Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(objectTypeId, objectId)
      If (respEci.Failure Is Nothing) Then
        Return respEci.Success.GetRendition(Of TStream)(streamId, streamFactory)
      Else
        Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
      End If

    Else

      Dim scn As Lib02.Communication.ServerConnection = Lib02.Communication.ServerConnection.CurrentServerConnection
      vaRes = VerifyArguments("GetRendition", _
                              CParam("CurrentServerConnection", scn) _
                              )
      If (vaRes.HasFailure) Then
        Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
      Else
        vaRes = Nothing
      End If

      Return scn.File.GetRendition(Of TStream)(objectTypeId, objectId, streamId, streamFactory)

    End If

  End Function

#End Region

#End Region

#End Region

#Region "GetRenditions"

#Region "BeginGetRenditions"

  ''' <summary>
  ''' renditionFilter is required. maxItems and skipCount are optional Long? values passed through
  ''' untouched, Nothing included.
  ''' </summary>
  Public Function BeginGetRenditions(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                                            ByVal renditionFilter As String, _
                                            Optional ByVal maxItems As Long? = Nothing, _
                                            Optional ByVal skipCount As Long? = Nothing, _
                                            Optional ByVal callback As System.AsyncCallback = Nothing, _
                                            Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() GetRenditionsCore(info, renditionFilter, maxItems, skipCount), _
                             callback, asyncState)

  End Function

  Public Function BeginGetRenditions(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                            ByVal objectId As String, _
                                            ByVal renditionFilter As String, _
                                            Optional ByVal maxItems As Long? = Nothing, _
                                            Optional ByVal skipCount As Long? = Nothing, _
                                            Optional ByVal callback As System.AsyncCallback = Nothing, _
                                            Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() GetRenditionsCore(objectTypeId, objectId, renditionFilter, maxItems, skipCount), _
                             callback, asyncState)

  End Function

#End Region

#Region "EndGetRenditions"

  Public Function EndGetRenditions(ByVal ar As IAsyncResult) As Lib02.Communication.IO.ContentStream

    Return EndGenContentStream(ar)

  End Function

#End Region

#Region "GetRenditionsCore"

#Region " BeginGetRenditions(detail)"

  ''' <summary>
  ''' Blocks like the other operations. DownloadDll reads the Renditions array of the ContentStream
  ''' returned here.
  ''' </summary>
  Public Overrides Function GetRenditions(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                                 ByVal renditionFilter As String, _
                                                 Optional ByVal maxItems As Long? = Nothing, _
                                                 Optional ByVal skipCount As Long? = Nothing) _
                                                 As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() GetRenditionsCore(detail, renditionFilter, maxItems, skipCount))

  End Function

#End Region

#Region "BeginGetRenditions(pKey)"

  Public Overrides Function GetRenditions(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                               ByVal objectId As String, _
                                               ByVal renditionFilter As String, _
                                               Optional ByVal maxItems As Long? = Nothing, _
                                               Optional ByVal skipCount As Long? = Nothing) _
                                               As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() GetRenditionsCore(objectTypeId, objectId, renditionFilter, maxItems, skipCount))

  End Function

#End Region

  ''' <summary>
  ''' maxItems and skipCount are not part of the check, so Nothing for either reaches the provider's
  ''' GetRenditions.
  ''' </summary>
  Private Function GetRenditionsCore(ByVal detail As Lib02.Communication.IO.ResourceInfo, _
                                          ByVal renditionFilter As String, _
                                          ByVal maxItems As Long?, _
                                          ByVal skipCount As Long?) _
                                          As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("GetRenditions", _
                                                     CParam("detail", detail), _
                                                     CParam("renditionFilter", renditionFilter) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(detail)
    If (respEci.Failure Is Nothing) Then
      Return respEci.Success.GetRenditions(renditionFilter, maxItems, skipCount)
    Else
      Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
    End If

  End Function

  ''' <summary>
  ''' Resource ids go through a provider, and others through the current ServerConnection, with the
  ''' same filter and paging values.
  ''' </summary>
  Private Function GetRenditionsCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                    ByVal objectId As String, _
                                    ByVal renditionFilter As String, _
                                    ByVal maxItems As Long?, _
                                    ByVal skipCount As Long?) _
                                    As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("GetRenditions", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                     CParam("objectId", objectId), _
                                                     CParam("renditionFilter", renditionFilter) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    If (TypeOf objectTypeId Is Lib02.Communication.ObjectTypeId.Resource) Then

      Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(objectTypeId, objectId)
      If (respEci.Failure Is Nothing) Then
        Return respEci.Success.GetRenditions(renditionFilter, maxItems, skipCount)
      Else
        Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
      End If

    Else

      Dim scn As Lib02.Communication.ServerConnection = Lib02.Communication.ServerConnection.CurrentServerConnection
      vaRes = VerifyArguments("GetRenditions", _
                              CParam("CurrentServerConnection", scn) _
                              )
      If (vaRes.HasFailure) Then
        Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
      Else
        vaRes = Nothing
      End If

      Return scn.File.GetRenditions(objectTypeId, objectId, renditionFilter, maxItems, skipCount)

    End If

  End Function

#End Region

#End Region

#Region "IsPrivateWorkingCopy"

#Region "BeginIsPrivateWorkingCopy"

  ''' <summary>
  ''' Yields a Boolean, which EndIsPrivateWorkingCopy reads.
  ''' </summary>
  Public Function BeginIsPrivateWorkingCopy(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                                            Optional ByVal callback As System.AsyncCallback = Nothing, _
                                            Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return Me.BeginAsyncRequest(Of Boolean)(Function() IsPrivateWorkingCopyCore(info), _
                                            callback, asyncState)

  End Function

  Public Function BeginIsPrivateWorkingCopy(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                            ByVal objectId As String, _
                                            Optional ByVal callback As System.AsyncCallback = Nothing, _
                                            Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return Me.BeginAsyncRequest(Of Boolean)(Function() IsPrivateWorkingCopyCore(objectTypeId, objectId), _
                                            callback, asyncState)

  End Function

#End Region

#Region "EndIsPrivateWorkingCopy"

  ''' <summary>
  ''' Returns True only when the cast succeeds, a Result was stored and its Target is True. An
  ''' unfinished request, one that threw, a foreign IAsyncResult and a real False all come out as
  ''' False.
  ''' </summary>
  Public Function EndIsPrivateWorkingCopy(ByVal ar As IAsyncResult) As Boolean
    Dim result As AsyncResult(Of Boolean) = TryCast(ar, AsyncResult(Of Boolean))
    Return ((result IsNot Nothing) AndAlso (result.Result IsNot Nothing) AndAlso (result.Result.Target))
  End Function

#End Region

#Region "IsPrivateWorkingCopyCore"

  Public Overloads Overrides Function IsPrivateWorkingCopy(ByVal detail As Lib02.Communication.IO.ResourceInfo) As Boolean

    Return _stdalteVik.AsyncAwait(Function() IsPrivateWorkingCopyCore(detail))

  End Function

  Public Overloads Overrides Function IsPrivateWorkingCopy(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String) As Boolean

    Return _stdalteVik.AsyncAwait(Function() IsPrivateWorkingCopyCore(objectTypeId, objectId))

  End Function

  ''' <summary>
  ''' A failed argument check, a provider that could not be built and a resource that is not checked
  ''' out all return False, so False alone does not tell them apart.
  ''' </summary>
  Private Overloads Function IsPrivateWorkingCopyCore(ByVal detail As Lib02.Communication.IO.ResourceInfo) As Boolean

    Dim vaRes As NullableException = VerifyArguments("IsPrivateWorkingCopy", _
                                                     CParam("detail", detail) _
                                                     )
    If (vaRes.HasFailure) Then
      Return False
    Else
      vaRes = Nothing
    End If

    Return IsPrivateWorkingCopyCore(GetResourceProvider(detail))

  End Function

  Private Overloads Function IsPrivateWorkingCopyCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String) As Boolean

    Dim vaRes As NullableException = VerifyArguments("IsPrivateWorkingCopy", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                     CParam("objectId", objectId) _
                                                     )
    If (vaRes.HasFailure) Then
      Return False
    Else
      vaRes = Nothing
    End If

    Return IsPrivateWorkingCopyCore(GetResourceProvider(objectTypeId, objectId))

  End Function

  ''' <summary>
  ''' Answers from the provider's IsCheckedOut. RefreshIsPrivateWorkingCopyCore instead calls the
  ''' provider's RefreshIsPrivateWorkingCopy.
  ''' </summary>
  Private Overloads Function IsPrivateWorkingCopyCore(ByVal provider As Response(Of ResourceProvider)) As Boolean

    If (provider.Failure Is Nothing) Then
      Return provider.Success.IsCheckedOut

    Else
      Return False
    End If

  End Function

#End Region

#End Region

#Region "RefreshIsPrivateWorkingCopy"

#Region "BeginRefreshIsPrivateWorkingCopy"

  ''' <summary>
  ''' Handles its result as BeginIsPrivateWorkingCopy does; the result is read with
  ''' EndRefreshIsPrivateWorkingCopy.
  ''' </summary>
  Public Function BeginRefreshIsPrivateWorkingCopy(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                                            Optional ByVal callback As System.AsyncCallback = Nothing, _
                                            Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return Me.BeginAsyncRequest(Of Boolean)(Function() RefreshIsPrivateWorkingCopyCore(info), _
                                            callback, asyncState)

  End Function

  Public Function BeginRefreshIsPrivateWorkingCopy(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                            ByVal objectId As String, _
                                            Optional ByVal callback As System.AsyncCallback = Nothing, _
                                            Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return Me.BeginAsyncRequest(Of Boolean)(Function() RefreshIsPrivateWorkingCopyCore(objectTypeId, objectId), _
                                            callback, asyncState)

  End Function

#End Region

#Region "EndRefreshIsPrivateWorkingCopy"

  Public Function EndRefreshIsPrivateWorkingCopy(ByVal ar As IAsyncResult) As Boolean
    Dim result As AsyncResult(Of Boolean) = TryCast(ar, AsyncResult(Of Boolean))
    Return ((result IsNot Nothing) AndAlso (result.Result IsNot Nothing) AndAlso (result.Result.Target))
  End Function

#End Region

#Region "RefreshIsPrivateWorkingCopyCore"

  Public Overloads Overrides Function RefreshIsPrivateWorkingCopy(ByVal detail As Lib02.Communication.IO.ResourceInfo) As Boolean

    Return _stdalteVik.AsyncAwait(Function() RefreshIsPrivateWorkingCopyCore(detail))

  End Function

  Public Overloads Overrides Function RefreshIsPrivateWorkingCopy(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String) As Boolean

    Return _stdalteVik.AsyncAwait(Function() RefreshIsPrivateWorkingCopyCore(objectTypeId, objectId))

  End Function

  ''' <summary>
  ''' Follows the same rule as IsPrivateWorkingCopyCore: any verification failure becomes False.
  ''' </summary>
  Private Overloads Function RefreshIsPrivateWorkingCopyCore(ByVal detail As Lib02.Communication.IO.ResourceInfo) As Boolean

    Dim vaRes As NullableException = VerifyArguments("RefreshIsPrivateWorkingCopy", _
                                                     CParam("detail", detail) _
                                                     )
    If (vaRes.HasFailure) Then
      Return False
    Else
      vaRes = Nothing
    End If

    Return RefreshIsPrivateWorkingCopyCore(GetResourceProvider(detail))

  End Function

  Private Overloads Function RefreshIsPrivateWorkingCopyCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String) As Boolean

    Dim vaRes As NullableException = VerifyArguments("RefreshIsPrivateWorkingCopy", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                     CParam("objectId", objectId) _
                                                     )
    If (vaRes.HasFailure) Then
      Return False
    Else
      vaRes = Nothing
    End If

    Return RefreshIsPrivateWorkingCopyCore(GetResourceProvider(objectTypeId, objectId))

  End Function

  ''' <summary>
  ''' Returns what the provider's RefreshIsPrivateWorkingCopy returns; a provider that could not be
  ''' built gives False.
  ''' </summary>
  Private Overloads Function RefreshIsPrivateWorkingCopyCore(ByVal provider As Response(Of ResourceProvider)) As Boolean

    If (provider.Failure Is Nothing) Then
      Return (provider.Success.RefreshIsPrivateWorkingCopy)

    Else
      Return False
    End If

  End Function

#End Region

#End Region

#Region "RenameResource"

#Region "BeginRenameResource"

  ''' <summary>
  ''' The outcome is read with EndRenameResource, which returns True only for a stored True result.
  ''' </summary>
  Public Function BeginRenameResource(ByVal info As Lib02.Communication.IO.ResourceInfo, ByVal name As String, _
                                      Optional ByVal callback As System.AsyncCallback = Nothing, _
                                      Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return Me.BeginAsyncRequest(Of Boolean)(Function() RenameResourceCore(info, name), _
                                            callback, asyncState)

  End Function

  Public Function BeginRenameResource(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String, ByVal name As String, _
                                      Optional ByVal callback As System.AsyncCallback = Nothing, _
                                      Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return Me.BeginAsyncRequest(Of Boolean)(Function() RenameResourceCore(objectTypeId, objectId, name), _
                                            callback, asyncState)

  End Function

#End Region

#Region "EndRenameResource"

  Public Function EndRenameResource(ByVal ar As IAsyncResult) As Boolean
    Dim result As AsyncResult(Of Boolean) = TryCast(ar, AsyncResult(Of Boolean))
    Return ((result IsNot Nothing) AndAlso (result.Result IsNot Nothing) AndAlso (result.Result.Target))
  End Function

#End Region

#Region "RenameResourceCore"

  Public Overloads Overrides Function RenameResource(ByVal detail As Lib02.Communication.IO.ResourceInfo, ByVal name As String) As Boolean

    Return _stdalteVik.AsyncAwait(Function() RenameResourceCore(detail, name))

  End Function

  Public Overloads Overrides Function RenameResource(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String, ByVal name As String) As Boolean

    Return _stdalteVik.AsyncAwait(Function() RenameResourceCore(objectTypeId, objectId, name))

  End Function

  ''' <summary>
  ''' The new name is checked along with detail. A verification failure, or a provider that could
  ''' not be built, becomes False.
  ''' </summary>
  Private Overloads Function RenameResourceCore(ByVal detail As Lib02.Communication.IO.ResourceInfo, ByVal name As String) As Boolean

    Dim vaRes As NullableException = VerifyArguments("RefreshIsPrivateWorkingCopy", _
                                                     CParam("detail", detail), _
                                                     CParam("name", name) _
                                                     )
    If (vaRes.HasFailure) Then
      Return False
    Else
      vaRes = Nothing
    End If

    Return RenameResourceCore(GetResourceProvider(detail), name)

  End Function

  Private Overloads Function RenameResourceCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String, ByVal name As String) As Boolean

    Dim vaRes As NullableException = VerifyArguments("RefreshIsPrivateWorkingCopy", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                     CParam("objectId", objectId), _
                                                     CParam("name", name) _
                                                     )
    If (vaRes.HasFailure) Then
      Return False
    Else
      vaRes = Nothing
    End If

    Return RenameResourceCore(GetResourceProvider(objectTypeId, objectId), name)

  End Function

  ''' <summary>
  ''' Hands the new name to the provider's RenameResource and returns its answer.
  ''' </summary>
  Private Overloads Function RenameResourceCore(ByVal provider As Response(Of ResourceProvider), ByVal name As String) As Boolean

    If (provider.Failure Is Nothing) Then
      Return (provider.Success.RenameResource(name))

    Else
      Return False
    End If

  End Function

#End Region

#End Region

#Region "SetContentStream"

#Region "BeginSetContentStream"

  ''' <summary>
  ''' Writes content to an existing resource; here the stream is a checked argument, unlike in
  ''' Create.
  ''' </summary>
  Public Function BeginSetContentStream(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                                        ByVal content As Stream, _
                                        Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                        Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, _
                                        Optional ByVal callback As System.AsyncCallback = Nothing, _
                                        Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() SetContentStreamCore(info, content, dbObjectReader, dbObjectWriter), _
                             callback, asyncState)

  End Function

  ''' <summary>
  ''' The Resource-typed form looks the resource up by id on the pool thread before writing.
  ''' </summary>
  Public Function BeginSetContentStream(ByVal objectTypeId As Lib02.Communication.ObjectTypeId.Resource, _
                                        ByVal objectId As String, _
                                        ByVal content As Stream, _
                                        Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                        Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing, _
                                        Optional ByVal callback As System.AsyncCallback = Nothing, _
                                        Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() SetContentStreamCore(objectTypeId, objectId, content, dbObjectReader, dbObjectWriter), _
                             callback, asyncState)

  End Function

  ''' <summary>
  ''' The write goes straight to the current ServerConnection by file name.
  ''' </summary>
  Public Function BeginSetContentStream(ByVal objectTypeId As Lib02.Communication.ObjectTypeId.PredefinedFolder, _
                                           ByVal fileName As String, _
                                           ByVal content As Stream, _
                                           Optional ByVal callback As System.AsyncCallback = Nothing, _
                                           Optional ByVal asyncState As Object = Nothing) As IAsyncResult

    Return BeginAsyncRequest(Function() SetContentStreamCore(objectTypeId, fileName, content), _
                             callback, asyncState)

  End Function

#End Region

#Region "EndSetContentStream"

  Public Function EndSetContentStream(ByVal ar As IAsyncResult) As Lib02.Communication.IO.ContentStream
    Return EndGenContentStream(ar)
  End Function

#End Region

#Region "SetContentStreamCore"

  ''' <summary>
  ''' Overrides the base signature and forwards with no reader or writer.
  ''' </summary>
  Public Overrides Function SetContentStream(ByVal detail As Lib02.Communication.IO.ResourceInfo, ByVal content As Stream) As Lib02.Communication.IO.ContentStream

    Return SetContentStream(detail, content, Nothing, Nothing)

  End Function

  Public Overloads Function SetContentStream(ByVal detail As Lib02.Communication.IO.ResourceInfo, ByVal content As Stream, _
                                             Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                             Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() SetContentStreamCore(detail, content, dbObjectReader, dbObjectWriter))

  End Function

  ''' <summary>
  ''' pKey is used as the object id when the resource is looked up.
  ''' </summary>
  Public Overloads Function SetContentStream(ByVal objectTypeId As Lib02.Communication.ObjectTypeId.Resource, _
                                            ByVal pKey As String, _
                                                ByVal content As Stream, _
                                               Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                               Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) _
                                               As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() SetContentStreamCore(objectTypeId, pKey, content, dbObjectReader, dbObjectWriter))

  End Function

  Public Overrides Function SetContentStream(ByVal objectTypeId As Lib02.Communication.ObjectTypeId.PredefinedFolder, _
                                             ByVal fileName As String, _
                                             ByVal content As Stream) As Lib02.Communication.IO.ContentStream

    Return _stdalteVik.AsyncAwait(Function() SetContentStreamCore(objectTypeId, fileName, content))

  End Function

  ''' <summary>
  ''' Both detail and content are checked. The reader and writer go to the provider, and content
  ''' goes to its SetContentStream.
  ''' </summary>
  Private Function SetContentStreamCore(ByVal detail As Lib02.Communication.IO.ResourceInfo, ByVal content As Stream, _
                                        ByVal dbObjectReader As System.Func(Of Byte()), _
                                        ByVal dbObjectWriter As System.Action(Of Byte())) _
                                        As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("SetContentStream", _
                                                         CParam("detail", detail), CParam("content", content) _
                                                         )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Dim respEci As Response(Of ResourceProvider) = GetResourceProvider(detail, dbObjectReader, dbObjectWriter)

    If (respEci.Failure Is Nothing) Then
      Return respEci.Success.SetContentStream(content)
    Else
      Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)

    End If

  End Function

  Private Function SetContentStreamCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId.Resource, _
                                                    ByVal pKey As String, _
                                                        ByVal content As Stream, _
                                                        ByVal dbObjectReader As System.Func(Of Byte()), _
                                                        ByVal dbObjectWriter As System.Action(Of Byte())) _
                                                        As Lib02.Communication.IO.ContentStream

    Dim vaRes As NullableException = VerifyArguments("SetContentStream", _
                                                     CParam("objectTypeId", objectTypeId), CParam("pKey", pKey), CParam("content", content) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    ' The ResourceInfo is fetched from the server and then passed to the public SetContentStream,
    ' not to SetContentStreamCore. The write therefore goes through _stdalteVik.AsyncAwait a second
    ' time, and a second pool thread runs it while this one waits.
    Dim respEci As Response(Of ResourceInfo) = GetResourceInfo(CType(objectTypeId, Lib02.Communication.ObjectTypeId), pKey)
    If (respEci.Failure Is Nothing) Then
      Return SetContentStream(respEci.Success, content, dbObjectReader, dbObjectWriter)
    Else
      Return CType(respEci.Failure, Lib02.Communication.IO.ContentStream)
    End If

  End Function

  ''' <summary>
  ''' As in the PredefinedFolder CreateCore, the current connection is checked together with the
  ''' arguments before scn.File is used.
  ''' </summary>
  Private Function SetContentStreamCore(ByVal objectTypeId As Lib02.Communication.ObjectTypeId.PredefinedFolder, _
                                           ByVal fileName As String, _
                                           ByVal content As Stream) _
                                           As Lib02.Communication.IO.ContentStream

    Dim scn As Lib02.Communication.ServerConnection = Lib02.Communication.ServerConnection.CurrentServerConnection
    Dim vaRes As NullableException = VerifyArguments("SetContentStream", _
                                                     CParam("objectTypeId", objectTypeId), _
                                                             CParam("fileName", fileName), _
                                                             CParam("content", content), _
                                                     CParam("CurrentServerConnection", scn) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Lib02.Communication.IO.ContentStream)
    Else
      vaRes = Nothing
    End If

    Return scn.File.SetContentStream(objectTypeId, fileName, content)

  End Function

#End Region

#End Region

#Region "Functionalities of Lib01Clt"

  ''' <summary>
  ''' Tells whether path lies strictly below directoryName. Both are made absolute with GetFullPath,
  ''' so ".." segments resolve before the case-insensitive prefix test. The trailing separator stops
  ''' a sibling with a longer name from matching, and an empty directoryName means the current
  ''' directory. Windows example with C:\dlls: C:\dlls\a.dll gives True. C:\dlls\..\a.dll becomes
  ''' C:\a.dll and gives False. C:\dllsX\a.dll does not start with C:\dlls\ and gives False.
  ''' C:\dlls\ itself gives False by the length test.
  ''' </summary>
  Private Shared Function IsInDirectory(ByVal directoryName As String, ByVal path As String) As Boolean
    Dim baseDir As String = IO.Path.GetFullPath(If(String.IsNullOrEmpty(directoryName), ".", directoryName))
    If Not baseDir.EndsWith(IO.Path.DirectorySeparatorChar.ToString()) Then baseDir &= IO.Path.DirectorySeparatorChar.ToString()
    Dim fullPath As String = IO.Path.GetFullPath(path)
    Return fullPath.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) AndAlso (fullPath.Length > baseDir.Length)
  End Function

  ''' <summary>
  ''' Downloads one file from a predefined folder into targetDirectoryName and stamps it with the
  ''' server's creation and modification times. It renames the file to the server's name when that
  ''' differs, then saves each rendition next to it. It returns False without downloading when the
  ''' directory is read-only, and False when the server had no content; a server failure is thrown.
  ''' </summary>
  Public Shared Function DownloadDll(ByVal objectTypeId As Lib02.Communication.ObjectTypeId.PredefinedFolder, _
                                     ByVal fileName As String, _
                                     ByVal targetDirectoryName As String) _
                                     As Boolean

    ' The local file first gets the requested name; the rename to the server name comes after the
    ' download.
    Dim targetFileName As String = IO.Path.Combine(targetDirectoryName, fileName)

    ' Reads the attributes of the directory part of the combined path, which is
    ' targetDirectoryName unless fileName itself contains folders.
    Dim attributes As FileAttributes = My.Computer.FileSystem.GetFileInfo(IO.Path.GetDirectoryName(targetFileName)).Attributes
    If (attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
      ' Directory has no write access...
      Return False
    End If

    ' DownloadDll is Shared, so it works on its own instance. The calls below block through
    ' _stdalteVik like any other caller.
    Dim fact As New FileActions
    ' This is the targetPath form, so the content goes straight into targetFileName. When there is
    ' none, the Core has already handed the file to Delete.
    Dim cs As Lib02.Communication.IO.ContentStream = fact.GetContentStream(objectTypeId, fileName, targetFileName)
    If (cs.Failure IsNot Nothing) Then
      ' Unlike the instance operations, this Shared method throws the failure rather than
      ' returning it.
      Throw cs.Failure
    End If

    Dim dataExists As Boolean = (Not (cs.Content Is Nothing))

    ' The dates and the name are read before Dispose ends the use of cs.
    Dim creationDate As Date = cs.CreationDate
    Dim lastModificationDate As Date = cs.LastModificationDate
    Dim serverName As String = cs.Name

    cs.Dispose()

    If (dataExists) Then
      Dim fiDll As New IO.FileInfo(targetFileName)

      fiDll.CreationTimeUtc = creationDate
      fiDll.LastWriteTimeUtc = lastModificationDate

      ' The file is renamed only when the server name differs and the new path still lies below
      ' targetDirectoryName. A server name with ".." or a rooted path therefore leaves the file
      ' where it is. MoveTo throws IOException if a file with the server name already exists.
      If Not fileName = serverName AndAlso IsInDirectory(targetDirectoryName, IO.Path.Combine(targetDirectoryName, serverName)) Then fiDll.MoveTo(IO.Path.Combine(targetDirectoryName, serverName))

      fiDll = Nothing

      ' now download the renditions...
      cs = fact.GetRenditions(objectTypeId, fileName, "*")

      ' The renditions were listed under the original fileName with a filter of "*", not under the
      ' server name the file may just have been renamed to. The array is kept after cs is
      ' disposed.
      Dim renditions() As Lib02.Communication.IO.ContentStream.Rendition = cs.Renditions

      cs.Dispose()

      If (renditions IsNot Nothing) Then
        Dim fiRendition As IO.FileInfo

        For Each r As Lib02.Communication.IO.ContentStream.Rendition In renditions
          ' Each rendition is saved under its StreamId inside targetDirectoryName. One whose
          ' StreamId would resolve outside that directory is skipped.
          targetFileName = IO.Path.Combine(targetDirectoryName, r.StreamId)
          If Not IsInDirectory(targetDirectoryName, targetFileName) Then Continue For

          ' The returned ContentStream is disposed at once. Whether a file was kept is checked
          ' through the file system below.
          fact.GetRendition(objectTypeId, fileName, r.StreamId, targetFileName).Dispose()

          fiRendition = New IO.FileInfo(targetFileName)
          ' A rendition with no content leaves no file, so timestamps are copied only onto files
          ' that exist. They take the main file's dates, not dates of their own.
          If (fiRendition.Exists) Then
            fiRendition.CreationTimeUtc = creationDate
            fiRendition.LastWriteTimeUtc = lastModificationDate
          End If
          fiRendition = Nothing
        Next
      End If
    End If

    fact = Nothing

    ' True means the main file was written. Failures that GetRendition returns for renditions do
    ' not change this.
    Return dataExists

  End Function

  ''' <summary>
  ''' Takes the type id as a string, converted by CType to ObjectTypeId. The converted value, not
  ''' the string, is what gets checked and forwarded.
  ''' </summary>
  Public Function GetResourceInfo(ByVal context As String, ByVal pKey As String) As Response(Of Lib02.Communication.IO.ResourceInfo)

    Dim objectTypeId As Lib02.Communication.ObjectTypeId = CType(context, Lib02.Communication.ObjectTypeId)

    Dim vaRes As NullableException = VerifyArguments("GetResourceInfo", _
                                                         CParam("context", objectTypeId), CParam("pKey", pKey) _
                                                         )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Response(Of Lib02.Communication.IO.ResourceInfo))
    Else
      vaRes = Nothing
    End If

    Return GetResourceInfo(objectTypeId, pKey)

  End Function

  ''' <summary>
  ''' Looks up one Resource record on the server by its id and wraps it in a ResourceInfo. The
  ''' request DataSet names the firm and the type string pCet, filters on objectId and asks for
  ''' GetTargetRecord. It is protected into a session-bound Protocol, sent with GenQuery and read
  ''' back as a single-record ServerResponse. Every outcome is a returned Response. A missing record
  ''' or error code gives a ContentStreamException; a non-Resource type id gives a
  ''' NotSupportedException.
  ''' </summary>
  Public Function GetResourceInfo(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, ByVal objectId As String) As Response(Of Lib02.Communication.IO.ResourceInfo)

    If TypeOf objectTypeId Is Lib02.Communication.ObjectTypeId.Resource Then

      Dim scn As Lib02.Communication.ServerConnection = Lib02.Communication.ServerConnection.CurrentServerConnection

      Dim vaRes As NullableException = VerifyArguments("GetResourceInfo", _
                                                       CParam("objectId", objectId), _
                                                       CParam("CurrentServerConnection", scn) _
                                                       )
      If (vaRes.HasFailure) Then
        Return CType(vaRes.Failure, Response(Of Lib02.Communication.IO.ResourceInfo))
      Else
        vaRes = Nothing
      End If

      ' pCy and pCet name the target in the request, and again when the record is read from the
      ' response and the ResourceInfo is built.
      Dim pCy As String = AlgCls.allSettings.Firm
      Dim pCet As String = CType(objectTypeId, String)

      Dim dsReq As New DataSet
      ' ReqRes carries the culture, LAN and workstation from AlgCls.allSettings into the request.
      Dim reqRes As New ReqRes(New Globalization.CultureInfo(AlgCls.allSettings.cultureInfo), AlgCls.allSettings.pathSettings.LAN, AlgCls.allSettings.pathSettings.WorkStation)
      Call DataFacadeRequest.AddFilterInfo(dsReq, "NONE.PKEYEXACT", "A", objectId, True)
      Call DataFacade.AddTargetInfo(dsReq, pCy, pCet)
      reqRes.Request.AddQuery(pCy, pCet, "GetTargetRecord", Nothing, dsReq)

      ' Using disposes both Protocol objects on every exit, including the early Return for a
      ' missing record.
      Using prt As Communication.Protocol = New Communication.Protocol(scn.Session.SessionId, scn.CultureInfo)

        Dim ds As DataSet = reqRes.Request.Result(scn.Session.DataRepresentationMode)

        ' The request DataSet is passed through DataProtector.Protect with the protocol before it
        ' is placed in the Request parameter.
        prt.Parameters("Request") = Lib02.Security.DataProtector.Protect(prt, ds)

        Using respProt As Communication.Protocol = scn.GenQuery(prt)

          Dim reqResult As New Communication.ServerResponse(prt, ds, respProt, Communication.ServerResponse.enumCardinality.single)
          ' The record is read from the response under the same type string pCet that named the
          ' target; an answer without it (the record is not there) is the failure.
          Dim data = reqResult.GetFirstDataOf(pCet)
          ' The message includes pCet, objectId and the server's code, and the same code goes into
          ' the exception. An OK code with no data still fails here.
          If reqResult.ServerErrorCode <> PatConstants.enumReturnCode.OK OrElse data Is Nothing Then Return New Lib02.Communication.IO.ContentStream.ContentStreamException(String.Format("There is no {0} record '{1}' ({2}).", pCet, objectId, reqResult.ServerErrorCode), reqResult.ServerErrorCode)
          Return New Lib02.Communication.IO.ResourceInfo(pCy, pCet, data)

        End Using

      End Using

    Else

      ' The exception is returned, not thrown: it becomes the Response's failure, which
      ' GetResourceProvider and SetContentStreamCore pass on.
      Dim ex As New NotSupportedException("GetResourceInfo not supported for given objectTypeId: '" & objectTypeId.ToString & "'")
      Return ex

    End If

  End Function

  ''' <summary>
  ''' Builds a ResourceInfo from a DataSet the caller already holds, with no server request. context
  ''' is both converted, to test the type, and passed on as the type string.
  ''' </summary>
  Public Function GetResourceInfo(ByVal context As String, ByVal ds As System.Data.DataSet) As Response(Of Lib02.Communication.IO.ResourceInfo)

    Dim objectTypeId As Lib02.Communication.ObjectTypeId = CType(context, Lib02.Communication.ObjectTypeId)

    If TypeOf objectTypeId Is Lib02.Communication.ObjectTypeId.Resource Then
      Return New Lib02.Communication.IO.ResourceInfo(AlgCls.allSettings.Firm, context, ds)

    Else
      Dim ex As New NotSupportedException("GetResourceInfo not supported for given context: '" & context & "'")

      Return ex
    End If

  End Function

  ''' <summary>
  ''' Builds a ResourceProvider for one resource. The identity for the firm in AlgCls.allSettings is
  ''' checked together with info. Its User, plus the LAN and workstation settings, go into
  ''' CreateResourceProvider. The connection is passed as a function, so each call of that function
  ''' yields whatever CurrentServerConnection is at that moment.
  ''' </summary>
  Public Function GetResourceProvider(ByVal info As Lib02.Communication.IO.ResourceInfo, _
                                      Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                      Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) _
                                      As Response(Of ResourceProvider)

    ' The identity is fetched before VerifyArguments so that it can be checked together with info.
    Dim pId As Lib02.Security.Identity = AlgCls.Identity(AlgCls.allSettings.Firm)

    Dim vaRes As NullableException = VerifyArguments("GetResourceProvider", _
                                                         CParam("info", info), _
                                                         CParam("identity", pId) _
                                                         )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Response(Of ResourceProvider))
    Else
      vaRes = Nothing
    End If

    Dim pUId As String = pId.User
    Dim pLa As String = AlgCls.allSettings.pathSettings.LAN
    Dim pWs As String = AlgCls.allSettings.pathSettings.WorkStation

    Return ResourceProvider.CreateResourceProvider(pUId, pLa, pWs, info, _
                                                   Function() Lib02.Communication.ServerConnection.CurrentServerConnection, _
                                                   dbObjectReader, dbObjectWriter)

  End Function

  ''' <summary>
  ''' Handles Resource ids only. The ResourceInfo is fetched from the server by GetResourceInfo and
  ''' handed to the overload above, so every type-id operation that reaches here costs one server
  ''' lookup before the operation itself.
  ''' </summary>
  Public Function GetResourceProvider(ByVal objectTypeId As Lib02.Communication.ObjectTypeId, _
                                      ByVal objectId As String, _
                                      Optional ByVal dbObjectReader As System.Func(Of Byte()) = Nothing, _
                                      Optional ByVal dbObjectWriter As System.Action(Of Byte()) = Nothing) _
                                      As Response(Of ResourceProvider)

    Dim vaRes As NullableException = VerifyArguments("GetResourceProvider", _
                                                     CParam("objectTypeId", objectTypeId), CParam("objectId", objectId) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Response(Of ResourceProvider))
    Else
      vaRes = Nothing
    End If

    If TypeOf objectTypeId Is Lib02.Communication.ObjectTypeId.Resource Then
      Dim respEci As Response(Of ResourceInfo) = GetResourceInfo(objectTypeId, objectId)
      If (respEci.Failure Is Nothing) Then
        Return GetResourceProvider(respEci.Success, dbObjectReader, dbObjectWriter)
      Else
        Return CType(respEci.Failure, Response(Of ResourceProvider))
      End If

    Else

      Dim ex As New NotSupportedException("GetResourceProvider not supported for given objectTypeId: '" & objectTypeId.ToString & "'")
      Return ex

    End If

  End Function

  ''' <summary>
  ''' The form for callers that hold the type as text. It converts the type as
  ''' GetResourceInfo(context, pKey) does and forwards without a reader or writer.
  ''' </summary>
  Public Function GetResourceProvider(ByVal context As String, ByVal pKey As String) As Response(Of ResourceProvider)

    Dim objectTypeId As Lib02.Communication.ObjectTypeId = CType(context, Lib02.Communication.ObjectTypeId)

    Dim vaRes As NullableException = VerifyArguments("GetResourceProvider", _
                                                     CParam("context", objectTypeId), CParam("pKey", pKey) _
                                                     )
    If (vaRes.HasFailure) Then
      Return CType(vaRes.Failure, Response(Of ResourceProvider))
    Else
      vaRes = Nothing
    End If

    Return GetResourceProvider(objectTypeId, pKey, Nothing, Nothing)

  End Function

#End Region

#End Region

  Protected Overrides Function FinalizeMovement(ByVal detail As Lib02.Communication.IO.ResourceInfo, ByVal success As Boolean) As Lib02.Communication.IO.ContentStream
    Return Nothing
  End Function

  Protected Overrides Function FinalizeMovement(ByVal detail As Lib02.Communication.IO.ResourceInfo, ByVal checkinComment As String) As Lib02.Communication.IO.ContentStream
    Return Nothing
  End Function

End Class
