' Delivers event-bus notifications to a callback that this object holds only through a weak
' reference, so a registration does not by itself keep the callback alive. Each CreateInstance
' overload normalizes its arguments and ends in a construction followed by registration with the
' backbone's register service, whose returned index is stored as OrderIndex. Incoming events go
' through Invoke, which can marshal to a Windows Forms or WPF thread and drops the callback once
' it is gone or asks to be removed. The nested Debounce and Throttle subclasses collect events
' into a ThrottleEventArgs bundle on a thread-pool worker and pass that bundle to the base Invoke
' after a delay.
Imports Lib04.Common
Imports Lib04.Common.Enums

Namespace EventBus
''' <summary>
''' Instances come only from the shared CreateInstance factories, because every constructor is
''' private, so every instance is registered and has its OrderIndex set.
''' </summary>
Public Class WeakListener

#Region "InstanceFactory"
  ''' <summary>
  ''' Single-key end point of the overload chain: the object stores the key as a one-element array
  ''' (a Nothing key becomes {Nothing}, not an empty array), while the register service receives the
  ''' plain string. The listener is built before AddListener so the service gets a complete object;
  ''' OrderIndex stays 0 until that call returns.
  ''' </summary>
  Public Shared Function CreateInstance(
      listener As Func(Of EventArgs, enumEventBusListenerResult),
      listenOnFirm As String,
      listenOnContext As String,
      listenOnPKey As String,
      listenOnActions() As enumEventBusAction,
      ByVal ParamArray listenOnNamedActions() As String
    ) As WeakListener
    Dim newListener As New WeakListener(listener, listenOnContext, ToArray(listenOnPKey), listenOnActions, listenOnNamedActions)
    newListener._orderIndex = Backbone.Singleton.GetService(Of Backbone.IRegisterService).AddListener(newListener, listenOnFirm, listenOnContext, listenOnPKey, listenOnActions, listenOnNamedActions)
    Return newListener
  End Function

  ''' <summary>
  ''' Array-key end point; the key array is stored and registered as the same instance the caller
  ''' passed, without copying.
  ''' </summary>
  Public Shared Function CreateInstance(
      listener As Func(Of EventArgs, enumEventBusListenerResult),
      listenOnFirm As String,
      listenOnContext As String,
      listenOnPKeys() As String,
      listenOnActions() As enumEventBusAction,
      ByVal ParamArray listenOnNamedActions() As String
    ) As WeakListener
    Dim newListener As New WeakListener(listener, listenOnContext, listenOnPKeys, listenOnActions, listenOnNamedActions)
    newListener._orderIndex = Backbone.Singleton.GetService(Of Backbone.IRegisterService).AddListener(newListener, listenOnFirm, listenOnContext, listenOnPKeys, listenOnActions, listenOnNamedActions)
    Return newListener
  End Function

  ''' <summary>
  ''' Single-action convenience form; ToArray turns the action into a one-element array and forwards
  ''' to the matching array form.
  ''' </summary>
  Public Shared Function CreateInstance(
      listener As Func(Of EventArgs, enumEventBusListenerResult),
      listenOnFirm As String,
      listenOnContext As String,
      listenOnPKey As String,
      listenOnAction As enumEventBusAction,
      ByVal ParamArray listenOnNamedActions() As String
    ) As WeakListener
    Return CreateInstance(listener, listenOnFirm, listenOnContext, listenOnPKey, ToArray(listenOnAction), listenOnNamedActions)
  End Function

  Public Shared Function CreateInstance(
      listener As Func(Of EventArgs, enumEventBusListenerResult),
      listenOnFirm As String,
      listenOnContext As String,
      listenOnPKeys() As String,
      listenOnAction As enumEventBusAction,
      ByVal ParamArray listenOnNamedActions() As String
    ) As WeakListener
    Return CreateInstance(listener, listenOnFirm, listenOnContext, listenOnPKeys, ToArray(listenOnAction), listenOnNamedActions)
  End Function

  ''' <summary>
  ''' The CType(Nothing, String) cast is required: a bare Nothing converts to both String and
  ''' String(), so the cast selects the single-key overload, which then stores {Nothing} as the key
  ''' list.
  ''' </summary>
  Public Shared Function CreateInstance(
      listener As Func(Of EventArgs, enumEventBusListenerResult),
      listenOnFirm As String,
      listenOnContext As String,
      listenOnActions() As enumEventBusAction,
      ByVal ParamArray listenOnNamedActions() As String
    ) As WeakListener
    Return CreateInstance(listener, listenOnFirm, listenOnContext, CType(Nothing, String), listenOnActions, listenOnNamedActions)
  End Function

  Public Shared Function CreateInstance(
      listener As Func(Of EventArgs, enumEventBusListenerResult),
      listenOnFirm As String,
      listenOnContext As String,
      listenOnAction As enumEventBusAction,
      ByVal ParamArray listenOnNamedActions() As String
    ) As WeakListener
    Return CreateInstance(listener, listenOnFirm, listenOnContext, CType(Nothing, String), ToArray(listenOnAction), listenOnNamedActions)
  End Function

  ''' <summary>
  ''' Listens without firm, context or key filter; all three are passed as Nothing strings, so the
  ''' stored keys become a one-element array holding Nothing.
  ''' </summary>
  Public Shared Function CreateInstance(
      listener As Func(Of EventArgs, enumEventBusListenerResult),
      listenOnActions() As enumEventBusAction,
      ByVal ParamArray listenOnNamedActions() As String
    ) As WeakListener
    Return CreateInstance(listener, CType(Nothing, String), CType(Nothing, String), CType(Nothing, String), listenOnActions, listenOnNamedActions)
  End Function

  Public Shared Function CreateInstance(
      listener As Func(Of EventArgs, enumEventBusListenerResult),
      listenOnAction As enumEventBusAction,
      ByVal ParamArray listenOnNamedActions() As String
    ) As WeakListener
    Return CreateInstance(listener, CType(Nothing, String), CType(Nothing, String), CType(Nothing, String), ToArray(listenOnAction), listenOnNamedActions)
  End Function


#End Region

#Region "Constructor"
  ''' <summary>
  ''' Set to Nothing by RemoveListener and never reassigned afterwards, so from then on GetListener
  ''' always yields Nothing.
  ''' </summary>
  Private _listener As Generic.WeakReference(Of Func(Of EventArgs, enumEventBusListenerResult))
  Private _listenOnContext As String
  ''' <summary>
  ''' The read-only properties below hand out these same array instances, so changing an element
  ''' through them changes this listener's stored filter.
  ''' </summary>
  Private _listenOnPKeys() As String
  Private _listenOnActions() As enumEventBusAction
  Private _listenOnNamedActions() As String

  Private Sub New(
      listener As Func(Of EventArgs, enumEventBusListenerResult),
      listenOnContext As String,
      listenOnPKeys() As String,
      listenOnActions() As enumEventBusAction,
      listenOnNamedActions() As String
    )
    _listener = New Generic.WeakReference(Of Func(Of EventArgs, enumEventBusListenerResult))(listener)
    _listenOnContext = listenOnContext
    _listenOnPKeys = listenOnPKeys
    _listenOnActions = listenOnActions
    _listenOnNamedActions = listenOnNamedActions
  End Sub

  Public ReadOnly Property ListenOnContext As String
    Get
      Return _listenOnContext
    End Get
  End Property

  Public ReadOnly Property ListenOnPKeys() As String()
    Get
      Return _listenOnPKeys
    End Get
  End Property

  Public ReadOnly Property ListenOnActions() As enumEventBusAction()
    Get
      Return _listenOnActions
    End Get
  End Property

  Public ReadOnly Property ListenOnNamedActions() As String()
    Get
      Return _listenOnNamedActions
    End Get
  End Property

#End Region

#Region "Invoke"
  ''' <summary>
  ''' Base delivery path, also used by Debounce and Throttle for their bundles. Without a sync
  ''' helper, or when already on its thread, the callback runs inline; a missing callback or a
  ''' removeListener result leads to RemoveListener. Exceptions from the callback propagate to the
  ''' caller.
  ''' </summary>
  Public Overridable Sub Invoke(e As EventArgs)
    If _syncHelper Is Nothing OrElse Not _syncHelper.InvokeRequired Then
      Dim callback As Func(Of EventArgs, enumEventBusListenerResult) = GetListener()
      ' OrElse short-circuits, so a missing callback is never called, and a present one is called
      ' exactly once per delivery.
      If callback Is Nothing OrElse callback(e) = enumEventBusListenerResult.removeListener Then RemoveListener()
    Else
      ' MyClass binds to this base implementation rather than an override, so a marshalled
      ' Debounce or Throttle bundle is delivered on the target thread instead of re-entering their
      ' Invoke and being bundled again. The helper's Invoke blocks the calling thread until the
      ' delegate has run.
      _syncHelper.Invoke(New Action(Of EventArgs)(AddressOf MyClass.Invoke), e)
    End If
  End Sub

  ''' <summary>
  ''' Returns Nothing both after RemoveListener and when the weak reference's Target is Nothing;
  ''' callers treat either case as the listener being gone.
  ''' </summary>
  Private Function GetListener() As Func(Of EventArgs, enumEventBusListenerResult)
    Dim callback As Func(Of EventArgs, enumEventBusListenerResult) = Nothing
    If _listener IsNot Nothing Then callback = _listener.Target
    Return callback
  End Function
#End Region

#Region "Debounce"
  ''' <summary>
  ''' Waits until no event has arrived for delayMilliseconds, then delivers every event collected in
  ''' the meantime as one ThrottleEventArgs bundle.
  ''' </summary>
  Public Class Debounce
    Inherits WeakListener

    Private ReadOnly _delayMilliseconds As Integer
    Private ReadOnly _eventMode As ThrottleEventMode
    ''' <summary>
    ''' Bundle currently collecting events; Nothing means no bundle is open, so the next event opens
    ''' one and queues a worker. Read and written under SyncLock Me by Invoke and the worker.
    ''' </summary>
    Private _te As ThrottleEventArgs
    ''' <summary>
    ''' Held by a worker for its whole wait-and-deliver cycle, so bundles of one listener are
    ''' delivered one after another, never concurrently.
    ''' </summary>
    Private ReadOnly _threadSyncObject As New Object
    ''' <summary>
    ''' Deadline after which the open bundle may be delivered; pushed forward by every incoming
    ''' event.
    ''' </summary>
    Private _utcPausedUntil As DateTimeOffset

    Private Sub New(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnContext As String,
        listenOnPKeys() As String,
        listenOnActions() As enumEventBusAction,
        listenOnNamedActions() As String
      )
      ' The caller's callback takes ThrottleEventArgs, so a lambda adapts it to the base
      ' signature. The base holds that lambda only weakly and nothing else references it, so
      ' KeepAliveWith ties it to the caller's callback object through the conditional weak table,
      ' keeping it alive at least as long as that callback.
      MyBase.New(KeepAliveWith(listener, Function(e) listener(e)), listenOnContext, listenOnPKeys, listenOnActions, listenOnNamedActions)
      _delayMilliseconds = delayMilliseconds
      _eventMode = eventMode
    End Sub

#Region "InstanceFactory"
    ''' <summary>
    ''' Shadows hides the base factories, so Debounce.CreateInstance returns a Debounce and takes
    ''' the delay and mode first; otherwise it mirrors the base single-key end point, including the
    ''' {Nothing} key array.
    ''' </summary>
    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnFirm As String,
        listenOnContext As String,
        listenOnPKey As String,
        listenOnActions() As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Debounce
      Dim newListener As New Debounce(delayMilliseconds, eventMode, listener, listenOnContext, ToArray(listenOnPKey), listenOnActions, listenOnNamedActions)
      newListener._orderIndex = Backbone.Singleton.GetService(Of Backbone.IRegisterService).AddListener(newListener, listenOnFirm, listenOnContext, listenOnPKey, listenOnActions, listenOnNamedActions)
      Return newListener
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnFirm As String,
        listenOnContext As String,
        listenOnPKeys() As String,
        listenOnActions() As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Debounce
      Dim newListener As New Debounce(delayMilliseconds, eventMode, listener, listenOnContext, listenOnPKeys, listenOnActions, listenOnNamedActions)
      newListener._orderIndex = Backbone.Singleton.GetService(Of Backbone.IRegisterService).AddListener(newListener, listenOnFirm, listenOnContext, listenOnPKeys, listenOnActions, listenOnNamedActions)
      Return newListener
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnFirm As String,
        listenOnContext As String,
        listenOnPKey As String,
        listenOnAction As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Debounce
      Return CreateInstance(delayMilliseconds, eventMode, listener, listenOnFirm, listenOnContext, listenOnPKey, ToArray(listenOnAction), listenOnNamedActions)
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnFirm As String,
        listenOnContext As String,
        listenOnPKeys() As String,
        listenOnAction As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Debounce
      Return CreateInstance(delayMilliseconds, eventMode, listener, listenOnFirm, listenOnContext, listenOnPKeys, ToArray(listenOnAction), listenOnNamedActions)
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnFirm As String,
        listenOnContext As String,
        listenOnActions() As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Debounce
      Return CreateInstance(delayMilliseconds, eventMode, listener, listenOnFirm, listenOnContext, CType(Nothing, String), listenOnActions, listenOnNamedActions)
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnFirm As String,
        listenOnContext As String,
        listenOnAction As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Debounce
      Return CreateInstance(delayMilliseconds, eventMode, listener, listenOnFirm, listenOnContext, CType(Nothing, String), ToArray(listenOnAction), listenOnNamedActions)
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnActions() As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Debounce
      Return CreateInstance(delayMilliseconds, eventMode, listener, CType(Nothing, String), CType(Nothing, String), CType(Nothing, String), listenOnActions, listenOnNamedActions)
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnAction As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Debounce
      Return CreateInstance(delayMilliseconds, eventMode, listener, CType(Nothing, String), CType(Nothing, String), CType(Nothing, String), ToArray(listenOnAction), listenOnNamedActions)
    End Function

#End Region

    ''' <summary>
    ''' Example with delay 500: events at 0, 200 and 400 ms set the deadline to 500, 700 and 900;
    ''' the first opens the bundle and queues a worker, the other two are added to it, and the
    ''' worker delivers one three-event bundle at about 900 ms.
    ''' </summary>
    Public Overrides Sub Invoke(e As EventArgs)

      ' A dead callback is caught up front, so no bundle is built and no worker queued for a
      ' listener that can no longer receive anything.
      If GetListener() Is Nothing Then
        Me.RemoveListener()
        Exit Sub
      End If

      SyncLock Me
        ' Stamping the deadline before the branch makes the event that opens a bundle count toward
        ' the quiet period as well.
        _utcPausedUntil = DateTimeOffset.UtcNow.AddMilliseconds(_delayMilliseconds)
        If _te Is Nothing Then
          _te = New ThrottleEventArgs(e, _eventMode)
          Global.System.Threading.ThreadPool.QueueUserWorkItem(
          Sub()
            ' Im Thread-Pool warten bis die Event-Infos mit Prozess-Daten ergänzt wurden!
            Dim bundle As ThrottleEventArgs = _te
            SyncLock _threadSyncObject
              Dim remainingMilliseconds As Integer
              Do
                SyncLock Me
                  ' The remaining time is checked and _te cleared under the same lock Invoke uses,
                  ' so an event either joins this bundle before it closes or opens a new one,
                  ' whose worker then blocks on _threadSyncObject until this delivery returns.
                  remainingMilliseconds = CInt(_utcPausedUntil.Subtract(DateTimeOffset.UtcNow).TotalMilliseconds)
                  If remainingMilliseconds <= 0 Then
                    _te = Nothing
                    Exit Do
                  End If
                End SyncLock
                ' Sleeps only while time remains; after waking it re-reads the deadline and sleeps
                ' again if newer events pushed it further out.
                Global.System.Threading.Thread.Sleep(remainingMilliseconds)
              Loop
              Try
                ' Runs the base Invoke for the bundle, including thread marshalling and removal;
                ' any exception is swallowed so it does not escape the thread-pool work item.
                MyBase.Invoke(bundle)
              Catch
              End Try
            End SyncLock
          End Sub)

        Else
          _te.Add(e)
        End If
      End SyncLock
    End Sub

  End Class
#End Region

#Region "Throttle"
  ''' <summary>
  ''' Delivers a bundle once the pause after the previous delivery has passed, then starts a new
  ''' pause of delayMilliseconds measured from the end of that delivery; events arriving during the
  ''' wait join the waiting bundle.
  ''' </summary>
  Public Class Throttle
    Inherits WeakListener

    Private ReadOnly _delayMilliseconds As Integer
    Private ReadOnly _eventMode As ThrottleEventMode
    Private _te As ThrottleEventArgs
    Private ReadOnly _threadSyncObject As New Object
    ''' <summary>
    ''' Earliest time of the next delivery; written only after a delivery finishes, never by
    ''' incoming events.
    ''' </summary>
    Private _utcPausedUntil As DateTimeOffset

    Private Sub New(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnContext As String,
        listenOnPKeys() As String,
        listenOnActions() As enumEventBusAction,
        listenOnNamedActions() As String
      )
      ' Same adapter lambda and keep-alive binding as in the Debounce constructor.
      MyBase.New(KeepAliveWith(listener, Function(e) listener(e)), listenOnContext, listenOnPKeys, listenOnActions, listenOnNamedActions)
      _delayMilliseconds = delayMilliseconds
      _eventMode = eventMode
    End Sub

#Region "InstanceFactory"
    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnFirm As String,
        listenOnContext As String,
        listenOnPKey As String,
        listenOnActions() As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Throttle
      Dim newListener As New Throttle(delayMilliseconds, eventMode, listener, listenOnContext, ToArray(listenOnPKey), listenOnActions, listenOnNamedActions)
      newListener._orderIndex = Backbone.Singleton.GetService(Of Backbone.IRegisterService).AddListener(newListener, listenOnFirm, listenOnContext, listenOnPKey, listenOnActions, listenOnNamedActions)
      Return newListener
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnFirm As String,
        listenOnContext As String,
        listenOnPKeys() As String,
        listenOnActions() As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Throttle
      Dim newListener As New Throttle(delayMilliseconds, eventMode, listener, listenOnContext, listenOnPKeys, listenOnActions, listenOnNamedActions)
      newListener._orderIndex = Backbone.Singleton.GetService(Of Backbone.IRegisterService).AddListener(newListener, listenOnFirm, listenOnContext, listenOnPKeys, listenOnActions, listenOnNamedActions)
      Return newListener
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnFirm As String,
        listenOnContext As String,
        listenOnPKey As String,
        listenOnAction As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Throttle
      Return CreateInstance(delayMilliseconds, eventMode, listener, listenOnFirm, listenOnContext, listenOnPKey, ToArray(listenOnAction), listenOnNamedActions)
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnFirm As String,
        listenOnContext As String,
        listenOnPKeys() As String,
        listenOnAction As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Throttle
      Return CreateInstance(delayMilliseconds, eventMode, listener, listenOnFirm, listenOnContext, listenOnPKeys, ToArray(listenOnAction), listenOnNamedActions)
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnFirm As String,
        listenOnContext As String,
        listenOnActions() As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Throttle
      Return CreateInstance(delayMilliseconds, eventMode, listener, listenOnFirm, listenOnContext, CType(Nothing, String), listenOnActions, listenOnNamedActions)
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnFirm As String,
        listenOnContext As String,
        listenOnAction As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Throttle
      Return CreateInstance(delayMilliseconds, eventMode, listener, listenOnFirm, listenOnContext, CType(Nothing, String), ToArray(listenOnAction), listenOnNamedActions)
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnActions() As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Throttle
      Return CreateInstance(delayMilliseconds, eventMode, listener, CType(Nothing, String), CType(Nothing, String), CType(Nothing, String), listenOnActions, listenOnNamedActions)
    End Function

    Public Shadows Shared Function CreateInstance(
        delayMilliseconds As Integer,
        eventMode As ThrottleEventMode,
        listener As Func(Of ThrottleEventArgs, enumEventBusListenerResult),
        listenOnAction As enumEventBusAction,
        ByVal ParamArray listenOnNamedActions() As String
      ) As Throttle
      Return CreateInstance(delayMilliseconds, eventMode, listener, CType(Nothing, String), CType(Nothing, String), CType(Nothing, String), ToArray(listenOnAction), listenOnNamedActions)
    End Function

#End Region

    ''' <summary>
    ''' Example with delay 1000: if a delivery ended at 0 ms, an event at 300 opens a bundle whose
    ''' worker sleeps about 700 ms; events at 500 and 900 join it, all three are delivered at about
    ''' 1000, and the next pause runs until about 2000 plus the callback's run time.
    ''' </summary>
    Public Overrides Sub Invoke(e As EventArgs)

      If GetListener() Is Nothing Then
        Me.RemoveListener()
        Exit Sub
      End If

      SyncLock Me
        If _te Is Nothing Then
          _te = New ThrottleEventArgs(e, _eventMode)
          Global.System.Threading.ThreadPool.QueueUserWorkItem(
          Sub()
            ' Im Thread-Pool warten bis die Event-Infos mit Prozess-Daten ergänzt wurden!
            Dim bundle As ThrottleEventArgs = _te
            SyncLock _threadSyncObject
              ' A single sleep suffices, because the deadline only moves after a delivery, and no
              ' other delivery can happen while this worker holds _threadSyncObject.
              Dim Wartezeit_ms As Integer = CInt(_utcPausedUntil.Subtract(DateTimeOffset.UtcNow).TotalMilliseconds)
              If Wartezeit_ms > 0 Then Global.System.Threading.Thread.Sleep(Wartezeit_ms)
              SyncLock Me
                ' Closing the bundle before delivery lets events raised during the callback open
                ' the next bundle, whose worker waits for the lock and then for the new pause.
                _te = Nothing
              End SyncLock

              Try
                MyBase.Invoke(bundle)
              Catch
              Finally
                ' Set in Finally so a failing or removing delivery still starts the pause.
                _utcPausedUntil = DateTimeOffset.UtcNow.AddMilliseconds(_delayMilliseconds)
              End Try
            End SyncLock
          End Sub)

        Else
          _te.Add(e)
        End If
      End SyncLock
    End Sub

  End Class
#End Region

#Region "Helper"
  ''' <summary>
  ''' Raised by every RemoveListener call, whether direct, after a removeListener result, or when a
  ''' dead callback is found; since a later delivery that finds the callback gone calls
  ''' RemoveListener again, it can fire more than once.
  ''' </summary>
  Public Event ListenerRemoved As EventHandler
  ''' <summary>
  ''' Position returned by the register service at registration; 0 until AddListener returns.
  ''' </summary>
  Private _orderIndex As Integer
  Public ReadOnly Property OrderIndex As Integer
    Get
      Return _orderIndex
    End Get
  End Property

  ''' <summary>
  ''' Does not call the register service; it only clears the reference, so later deliveries see no
  ''' callback, and notifies ListenerRemoved handlers.
  ''' </summary>
  Public Sub RemoveListener()
    _listener = Nothing
    RaiseEvent ListenerRemoved(Me, EventArgs.Empty)
  End Sub

  ''' <summary>
  ''' Stored per listener and passed into each new ThrottleEventArgs bundle; the base WeakListener
  ''' itself does not use it.
  ''' </summary>
  Public Enum ThrottleEventMode
    none = 0
    firstOnly = 1
    lastOnly = 2
    all = 3
  End Enum

#Region "SyncHelper"
  ''' <summary>
  ''' Nothing by default, in which case Invoke runs the callback on whichever thread raised the
  ''' event; setting SyncControl or SyncObject replaces any earlier helper, so the last setter wins.
  ''' </summary>
  Private _syncHelper As SyncHelper

  Private MustInherit Class SyncHelper
    Public MustOverride ReadOnly Property InvokeRequired As Boolean
    Public MustOverride Function Invoke(method As [Delegate], ParamArray args() As Object) As Object
  End Class

  Public WriteOnly Property SyncControl As Windows.Forms.Control
    Set(value As Windows.Forms.Control)
      ' A Nothing control is accepted: the helper then never reports an invoke as required and
      ' calls the delegate directly.
      _syncHelper = New WindowsFormsSyncHelper(value)
    End Set
  End Property

  Private Class WindowsFormsSyncHelper
    Inherits SyncHelper

    Private _syncControl As Windows.Forms.Control
    Public Sub New(syncControl As Windows.Forms.Control)
      _syncControl = syncControl
    End Sub

    ''' <summary>
    ''' With a control, Control.Invoke runs the delegate on the control's thread and blocks until it
    ''' completes; without one, DynamicInvoke runs it inline.
    ''' </summary>
    Public Overrides Function Invoke(method As [Delegate], ParamArray args() As Object) As Object
      If _syncControl Is Nothing Then
        Return method.DynamicInvoke(args)
      End If
      Return _syncControl.Invoke(method, args)
    End Function
    Public Overrides ReadOnly Property InvokeRequired As Boolean
      Get
        Return _syncControl IsNot Nothing AndAlso _syncControl.InvokeRequired
      End Get
    End Property
  End Class

  Public WriteOnly Property SyncObject As Windows.DependencyObject
    Set(value As Windows.DependencyObject)
      ' Only the object's Dispatcher is kept; a Nothing object yields a helper that never
      ' marshals.
      _syncHelper = New WPFSyncHelper(value)
    End Set
  End Property

  Private Class WPFSyncHelper
    Inherits SyncHelper

    Private _dispatcher As Windows.Threading.Dispatcher
    Public Sub New(syncObject As Windows.DependencyObject)
      _dispatcher = If(syncObject Is Nothing, Nothing, syncObject.Dispatcher)
    End Sub

    Public Overrides Function Invoke(method As [Delegate], ParamArray args() As Object) As Object
      If _dispatcher Is Nothing Then
        Return method.DynamicInvoke(args)
      End If
      Return _dispatcher.Invoke(method, args)
    End Function
    Public Overrides ReadOnly Property InvokeRequired As Boolean
      Get
        ' Marshalling is needed only when the caller is not the dispatcher's own thread, matching
        ' what InvokeRequired means for the Windows Forms helper.
        Return _dispatcher IsNot Nothing AndAlso Not _dispatcher.Thread Is System.Threading.Thread.CurrentThread
      End Get
    End Property
  End Class
#End Region

#Region "Utils"
  ''' <summary>
  ''' The wrapper around a throttled callback lives as long as the callback itself: only a weak
  ''' reference to it is held here.
  ''' </summary>
  Private Shared ReadOnly _wrappers As New Global.System.Runtime.CompilerServices.ConditionalWeakTable(Of Object, List(Of Object))

  ''' <summary>
  ''' Adds the wrapper to the list kept for owner as long as owner lives; each construction with the
  ''' same callback adds another entry rather than replacing one. A Nothing owner gets no
  ''' keep-alive, and the wrapper is returned unchanged either way.
  ''' </summary>
  Private Shared Function KeepAliveWith(owner As Object, wrapper As Func(Of EventArgs, enumEventBusListenerResult)) As Func(Of EventArgs, enumEventBusListenerResult)
    If owner IsNot Nothing Then
      Dim kept As List(Of Object) = _wrappers.GetOrCreateValue(owner)
      ' One list is shared by all constructions with the same callback and may be filled from
      ' several threads, hence the lock.
      SyncLock kept
        kept.Add(wrapper)
      End SyncLock
    End If
    Return wrapper
  End Function

  ''' <summary>
  ''' Always returns a one-element array, also for Nothing: ToArray(Of String)(Nothing) gives
  ''' {Nothing}, whose Length is 1.
  ''' </summary>
  Public Shared Function ToArray(Of T)(value As T) As T()
    Return New T() {value}
  End Function
#End Region

#End Region

End Class
End Namespace
