' Abstract base for a property bound to a ModelColumn: it packs flag bits, a reference count and
' an event-suspension count into _register, and notifies observers of value, constraint, selection
' and message changes. Setters build a PropertyChangedEventArgs and pass it to an On...Changed
' method. That method either queues the args while events are suspended or dispatches them at once
' through InvokeObservers. SuspendEvents and ResumeEvents are meant to be paired, and queued args
' are merged per property name and delivered only when the suspension count returns to zero.
' _observers holds nothing, one observer or an array, and is replaced under the lock so that
' dispatch can run on a snapshot outside it.
Imports System.Runtime.CompilerServices
Imports System.Collections.Generic
Imports PatConstants
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Linq

Namespace Common
  Partial Public MustInherit Class ModelProperty
    Implements System.IDisposable
    Implements IEventLock
    Implements ITransaction
    Implements IUnknown
    Implements Interfaces.IServiceProvider
    Implements IMULSupport
    Implements Interfaces.Generic.IObserverContainerImpl(Of IModelPropertyBaseObserver)

    ''' <summary>
    ''' Builds a new array on each add instead of growing one in place, so a snapshot already taken
    ''' by InvokeObservers or Dispose is never changed underneath it. The storage shape moves from
    ''' Nothing to one observer to a two-element array, then to arrays one longer each time. Adding
    ''' the same observer twice stores it twice.
    ''' </summary>
    Public Sub AddObserver(ByVal observer As IModelPropertyBaseObserver) Implements Interfaces.Generic.IObserverContainerImpl(Of IModelPropertyBaseObserver).AddObserver
      SyncLock Me
        If (_observers Is Nothing) Then
          _observers = observer
        ElseIf (TypeOf (_observers) Is IModelPropertyBaseObserver) Then
          ' Second observer: the single stored reference becomes a two-element array holding the
          ' old observer first.
          _observers = New IModelPropertyBaseObserver() {CType(_observers, IModelPropertyBaseObserver), observer}
        Else
          Dim observers As IModelPropertyBaseObserver() = CType(_observers, IModelPropertyBaseObserver())
          Dim count As Integer = observers.Length
          ' The copy keeps registration order, so observers are later called in the order they
          ' were added.
          Dim temp As IModelPropertyBaseObserver() = CType(Array.CreateInstance(GetType(IModelPropertyBaseObserver), count + 1), IModelPropertyBaseObserver())
          Array.Copy(observers, temp, count)
          temp(count) = observer
          _observers = temp
        End If
      End SyncLock
    End Sub

    ''' <summary>
    ''' The comparison is left as Nothing, so Current and Original changes queued during a
    ''' suspension are only merged, never cancelled out.
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Function AddPendingEventArgs(ByVal e As PropertyChangedEventArgs) As Boolean
      Return AddPendingEventArgs(e, CType(Nothing, Comparison(Of PropertyChangedEventArgs)))
    End Function

    ''' <summary>
    ''' Returns True when events are suspended and e has been queued, and False when the caller must
    ''' dispatch e itself. The queue starts as a single args object and becomes a case-insensitive
    ''' dictionary keyed by property name once a second name arrives. A later change to an already
    ''' queued name keeps the first args and only updates its NewValue, so observers see the old
    ''' value from before the suspension. For example, ErrorText "a"→"b" then "b"→"c" is delivered
    ''' as "a"→"c".
    ''' </summary>
    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Function AddPendingEventArgs(Of TEventArgs As PropertyChangedEventArgs)(ByVal e As TEventArgs, Optional ByVal comparison As Comparison(Of TEventArgs) = Nothing) As Boolean
      SyncLock Me
        If ((_register And suspendEventsMask) > 0) Then
          If (_pendingPropertyChangedEventArgs Is Nothing) Then
            _pendingPropertyChangedEventArgs = e

          ElseIf (TypeOf (_pendingPropertyChangedEventArgs) Is Dictionary(Of String, PropertyChangedEventArgs)) Then
            Dim dic As Dictionary(Of String, PropertyChangedEventArgs) = CType(_pendingPropertyChangedEventArgs, Dictionary(Of String, PropertyChangedEventArgs))
            Dim existing As PropertyChangedEventArgs = Nothing
            If (dic.TryGetValue(e.PropertyName, existing)) Then
              ' The comparison returns 0 when the new value equals the old value of the queued
              ' change, so the net change is none and the entry is dropped. For example, Selected
              ' False→True then True→False leaves nothing to deliver.
              If (Not (comparison Is Nothing)) AndAlso (comparison.Invoke(CType(existing, TEventArgs), e) = 0) Then
                dic.Remove(e.PropertyName)
              Else
                existing.NewValue = e.NewValue
              End If
            Else
              dic.Add(e.PropertyName, e)
            End If

          Else ' first replacement
            Dim pending As PropertyChangedEventArgs = CType(_pendingPropertyChangedEventArgs, PropertyChangedEventArgs)
            If (String.Compare(pending.PropertyName, e.PropertyName, True) <> 0) Then
              ' Two different property names, so both args are moved into a dictionary. Later
              ' calls go through the dictionary branch above, even if removals leave it empty.
              _pendingPropertyChangedEventArgs = New Dictionary(Of String, PropertyChangedEventArgs)(StringComparer.OrdinalIgnoreCase) From {{pending.PropertyName, pending}, {e.PropertyName, e}}
            Else
              If (Not (comparison Is Nothing)) AndAlso (comparison.Invoke(CType(pending, TEventArgs), e) = 0) Then
                ' The only queued change was undone, so the queue returns to empty.
                _pendingPropertyChangedEventArgs = Nothing
              Else
                pending.NewValue = e.NewValue
              End If
            End If
          End If
          Return True
        End If
        Return False
      End SyncLock
    End Function

    ''' <summary>
    ''' Walks observers breadth-first. It starts with this property, and any observer that is itself
    ''' an IObserverContainerImpl is queued so its own observers are visited later. Containers are
    ''' yielded as well as enumerated. The ByRef pair is reused for each container, and the returned
    ''' count decides which of the two holds the result.
    ''' </summary>
    Public Iterator Function GetObservers() As IEnumerable
      Dim observer As Object = Nothing
      Dim observers As Object() = Nothing
      Dim containers As New Queue(Of IObserverContainerImpl)()
      containers.Enqueue(Me)
      While (containers.Count <> 0)
        Dim count As Integer = containers.Dequeue().GetObservers(observer, observers)
        If (count = 1) Then
          If (TypeOf (observer) Is IObserverContainerImpl) Then containers.Enqueue(CType(observer, IObserverContainerImpl))
          Yield observer
        ElseIf (count <> 0) Then
          Dim upperBound As Integer = observers.Length - 1
          For i As Integer = 0 To upperBound
            observer = observers(i)
            If (TypeOf (observer) Is IObserverContainerImpl) Then containers.Enqueue(CType(observer, IObserverContainerImpl))
            Yield observer
          Next
        End If
      End While
    End Function

    ''' <summary>
    ''' Same breadth-first walk, but only observers of type TObserver are yielded. An observer that
    ''' matches TObserver is not descended into, even if it is also a container, while a
    ''' non-matching container is searched.
    ''' </summary>
    Public Iterator Function GetObservers(Of TObserver)() As IEnumerable(Of TObserver)
      Dim observer As Object = Nothing
      Dim observers As Object() = Nothing
      Dim containers As New Queue(Of IObserverContainerImpl)()
      containers.Enqueue(Me)
      While (containers.Count <> 0)
        Dim count As Integer = containers.Dequeue().GetObservers(observer, observers)
        If (count = 1) Then
          If (TypeOf (observer) Is TObserver) Then
            Yield CType(observer, TObserver)
          ElseIf (TypeOf (observer) Is IObserverContainerImpl) Then
            containers.Enqueue(CType(observer, IObserverContainerImpl))
          End If
        ElseIf (count <> 0) Then
          Dim upperBound As Integer = observers.Length - 1
          For i As Integer = 0 To upperBound
            observer = observers(i)
            If (TypeOf (observer) Is TObserver) Then
              Yield CType(observer, TObserver)
            ElseIf (TypeOf (observer) Is IObserverContainerImpl) Then
              containers.Enqueue(CType(observer, IObserverContainerImpl))
            End If
          Next
        End If
      End While
    End Function

    ''' <summary>
    ''' Reports the storage shape to GetObservers: 0 for none, 1 with the single observer in
    ''' observer, or the array length with the array in observers. Only the out parameter that
    ''' matches the returned count is set.
    ''' </summary>
    Private Function IObserverContainerImpl_GetObservers(ByRef observer As Object, ByRef observers As Object()) As Integer Implements IObserverContainerImpl.GetObservers
      If (_observers Is Nothing) Then
        Return 0
      ElseIf (TypeOf (_observers) Is IModelPropertyBaseObserver) Then
        observer = _observers
        Return 1
      Else
        observers = CType(_observers, IModelPropertyBaseObserver())
        Return observers.Length
      End If
    End Function

    ''' <summary>
    ''' Each comparison returns 0 when the queued change's OldValue equals the incoming NewValue,
    ''' which tells AddPendingEventArgs that the change has been reverted. The string version uses
    ''' String.Compare, which is case-sensitive.
    ''' </summary>
    Private Shared _booleanChangedComparison As Comparison(Of PropertyChangedEventArgs(Of Boolean)) = Function(ByVal previous As PropertyChangedEventArgs(Of Boolean), ByVal e As PropertyChangedEventArgs(Of Boolean)) If(previous.OldValue = e.NewValue, 0, 1)
    Private Shared _constraintsChangedComparison As Comparison(Of PropertyChangedEventArgs(Of enumConstraints)) = Function(ByVal previous As PropertyChangedEventArgs(Of enumConstraints), ByVal e As PropertyChangedEventArgs(Of enumConstraints)) If(previous.OldValue = e.NewValue, 0, 1)
    ''' <summary>
    ''' Dispatch adapters for InvokeObservers. Every adapter except the one for Current only acts on
    ''' observers that also implement IModelPropertyObserver, so base-only observers receive nothing
    ''' but Current changes.
    ''' </summary>
    Private Shared _invokeOnConstraintsChanged As Action(Of IModelPropertyBaseObserver, ModelProperty, PropertyChangedEventArgs) = Sub(observer As IModelPropertyBaseObserver, mp As ModelProperty, e As PropertyChangedEventArgs) If (TypeOf (observer) Is IModelPropertyObserver) Then CType(observer, IModelPropertyObserver).OnConstraintChanged(mp, CType(e, PropertyChangedEventArgs(Of enumConstraints)))
    Private Shared _invokeOnCurrentChanged As Action(Of IModelPropertyBaseObserver, ModelProperty, PropertyChangedEventArgs) = Sub(observer As IModelPropertyBaseObserver, mp As ModelProperty, e As PropertyChangedEventArgs) observer.OnCurrentChanged(mp, e)
    Private Shared _invokeOnErrorTextChanged As Action(Of IModelPropertyBaseObserver, ModelProperty, PropertyChangedEventArgs) = Sub(observer As IModelPropertyBaseObserver, mp As ModelProperty, e As PropertyChangedEventArgs) If (TypeOf (observer) Is IModelPropertyObserver) Then CType(observer, IModelPropertyObserver).OnErrorTextChanged(mp, CType(e, PropertyChangedEventArgs(Of String)))
    Private Shared _invokeOnOriginalChanged As Action(Of IModelPropertyBaseObserver, ModelProperty, PropertyChangedEventArgs) = Sub(observer As IModelPropertyBaseObserver, mp As ModelProperty, e As PropertyChangedEventArgs) If (TypeOf (observer) Is IModelPropertyObserver) Then CType(observer, IModelPropertyObserver).OnOriginalChanged(mp, e)
    Private Shared _invokeOnSelectedChanged As Action(Of IModelPropertyBaseObserver, ModelProperty, PropertyChangedEventArgs) = Sub(observer As IModelPropertyBaseObserver, mp As ModelProperty, e As PropertyChangedEventArgs) If (TypeOf (observer) Is IModelPropertyObserver) Then CType(observer, IModelPropertyObserver).OnSelectedChanged(mp, CType(e, PropertyChangedEventArgs(Of Boolean)))
    Private Shared _invokeOnValidationMessageChanged As Action(Of IModelPropertyBaseObserver, ModelProperty, PropertyChangedEventArgs) = Sub(observer As IModelPropertyBaseObserver, mp As ModelProperty, e As PropertyChangedEventArgs) If (TypeOf (observer) Is IModelPropertyObserver) Then CType(observer, IModelPropertyObserver).OnValidationMessageChangedChanged(mp, CType(e, PropertyChangedEventArgs(Of String)))
    Private Shared _stringChangedComparison As Comparison(Of PropertyChangedEventArgs(Of String)) = Function(ByVal previous As PropertyChangedEventArgs(Of String), ByVal e As PropertyChangedEventArgs(Of String)) String.Compare(previous.OldValue, e.NewValue)

    ''' <summary>
    ''' Takes a snapshot of _observers under the lock and calls the observers outside it, so an
    ''' observer can add observers or change this property without blocking. The handler is chosen
    ''' from the property name rather than from the args type.
    ''' </summary>
    Private Shared Sub InvokeObservers(ByVal mp As ModelProperty, ByVal e As PropertyChangedEventArgs)
      Dim observers As Object
      SyncLock mp
        observers = mp._observers
      End SyncLock
      If (Not (observers Is Nothing)) Then
        Dim action As Action(Of IModelPropertyBaseObserver, ModelProperty, PropertyChangedEventArgs)

        ' Picks the handler from the fifth character of the name: "Current"→e, "Original"→i,
        ' "Constraints"→t, "ErrorText"→r, "Selected"→c and "ValidationMessage"→d. Any other name
        ' returns without notifying anyone.
        Select Case e.PropertyName(4)
          Case "E"c, "e"c : action = _invokeOnCurrentChanged
          Case "I"c, "i"c : action = _invokeOnOriginalChanged
          Case "T"c, "t"c : action = _invokeOnConstraintsChanged
          Case "R"c, "r"c : action = _invokeOnErrorTextChanged
          Case "C"c, "c"c : action = _invokeOnSelectedChanged
          Case "D"c, "d"c : action = _invokeOnValidationMessageChanged
          Case Else
            Return
        End Select

        If (TypeOf (observers) Is IModelPropertyBaseObserver) Then
          Try
            ' Exceptions from an observer are swallowed so that the property that raised the
            ' change is not affected.
            action.Invoke(CType(observers, IModelPropertyBaseObserver), mp, e)
          Catch
          End Try
        Else ' it is IModelPropertyBaseObserver()
          Dim modelPropertyObservers As IModelPropertyBaseObserver() = CType(observers, IModelPropertyBaseObserver())
          Dim upperBound As Integer = modelPropertyObservers.Length - 1
          For i As Integer = 0 To upperBound
            Try
              ' Each observer has its own Try, so one that throws does not stop the rest from
              ' being called.
              action.Invoke(modelPropertyObservers(i), mp, e)
            Catch
            End Try
          Next
        End If
      End If
    End Sub

    ''' <summary>
    ''' Lets derived classes send custom notifications to the observers of type TObserver only, with
    ''' the same snapshot-then-call pattern and per-observer exception swallowing. Suspension is not
    ''' checked here, so these calls are always delivered at once.
    ''' </summary>
    Protected Shared Sub InvokeObservers(Of TObserver As IModelPropertyBaseObserver, TArg)(ByVal mp As ModelProperty, ByVal arg As TArg, ByVal callback As Action(Of TObserver, ModelProperty, TArg))
      Dim observers As Object
      SyncLock mp
        observers = mp._observers
      End SyncLock
      If (TypeOf (observers) Is IModelPropertyBaseObserver()) Then
        Dim modelPropertyObservers As IModelPropertyBaseObserver() = CType(observers, IModelPropertyBaseObserver())
        Dim upperBound As Integer = modelPropertyObservers.Length - 1
        For i As Integer = 0 To upperBound
          Try
            If (TypeOf (modelPropertyObservers(i)) Is TObserver) Then
              callback.Invoke(CType(modelPropertyObservers(i), TObserver), mp, arg)
            End If
          Catch
          End Try
        Next
      ElseIf (TypeOf (observers) Is TObserver) Then
        Try
          callback.Invoke(CType(observers, TObserver), mp, arg)
        Catch
        End Try
      End If
    End Sub

    ''' <summary>
    ''' The column must not be Nothing, since its IsReadOnly is read straight away. Constraints
    ''' start at their default.
    ''' </summary>
    Protected Sub New(ByVal column As ModelColumn)
      _constraints = Nothing
      _column = column
      Me.IsReadOnly = column.IsReadOnly
    End Sub

    ''' <summary>
    ''' Each On...Changed method queues e while events are suspended and otherwise dispatches it at
    ''' once. Constraints, ErrorText, Selected and ValidationMessage pass a comparison so that
    ''' changes which cancel out are dropped from the queue.
    ''' </summary>
    Protected Sub OnConstraintsChanged(ByVal e As PropertyChangedEventArgs(Of enumConstraints))
      If Not (AddPendingEventArgs(Of PropertyChangedEventArgs(Of enumConstraints))(e, _constraintsChangedComparison)) Then InvokeObservers(Me, e)
    End Sub

    Protected Sub OnCurrentChanged(ByVal e As PropertyChangedEventArgs)
      If Not (AddPendingEventArgs(e)) Then InvokeObservers(Me, e)
    End Sub

    Protected Sub OnErrorTextChanged(ByVal e As PropertyChangedEventArgs(Of String))
      If Not (AddPendingEventArgs(Of PropertyChangedEventArgs(Of String))(e, _stringChangedComparison)) Then InvokeObservers(Me, e)
    End Sub

    Protected Sub OnOriginalChanged(ByVal e As PropertyChangedEventArgs)
      If Not (AddPendingEventArgs(e)) Then InvokeObservers(Me, e)
    End Sub

    Protected Sub OnSelectedChanged(ByVal e As PropertyChangedEventArgs(Of Boolean))
      If Not (AddPendingEventArgs(Of PropertyChangedEventArgs(Of Boolean))(e, _booleanChangedComparison)) Then InvokeObservers(Me, e)
    End Sub

    Protected Sub OnValidationMessageChanged(ByVal e As PropertyChangedEventArgs(Of String))
      If Not (AddPendingEventArgs(Of PropertyChangedEventArgs(Of String))(e, _stringChangedComparison)) Then InvokeObservers(Me, e)
    End Sub

    ''' <summary>
    ''' Lowers the suspension count by one step. Only when the count reaches zero is the queue taken
    ''' and cleared, inside the lock. The queue is delivered outside the lock, so an observer that
    ''' causes new changes gets them dispatched directly rather than queued again. Nested
    ''' Suspend/Resume pairs therefore flush only at the outermost ResumeEvents, and extra calls at
    ''' zero do nothing.
    ''' </summary>
    Public Sub ResumeEvents() Implements IEventLock.ResumeEvents
      Dim events As Object
      SyncLock Me
        If (_register And suspendEventsMask) > 0 Then Me._register -= suspendEventsOffset
        If ((_register And suspendEventsMask) = 0) Then
          events = _pendingPropertyChangedEventArgs
          _pendingPropertyChangedEventArgs = Nothing
        Else
          events = Nothing
        End If
      End SyncLock

      If (Not (events Is Nothing)) Then
        If (TypeOf (events) Is PropertyChangedEventArgs) Then
          InvokeObservers(Me, CType(events, PropertyChangedEventArgs))
        Else
          Dim dic As Dictionary(Of String, PropertyChangedEventArgs) = CType(events, Dictionary(Of String, PropertyChangedEventArgs))
          ' A dictionary holds at most one merged args per property name, so each property is
          ' notified at most once per flush.
          For Each item As PropertyChangedEventArgs In dic.Values
            InvokeObservers(Me, item)
          Next
        End If
      End If
    End Sub

    ''' <summary>
    ''' Raises the suspension count held in the suspendEventsMask bits. The count saturates once
    ''' those bits reach the mask value and does not wrap.
    ''' </summary>
    Public Sub SuspendEvents() Implements IEventLock.SuspendEvents
      SyncLock Me
        If ((_register And suspendEventsMask) < suspendEventsMask) Then Me._register += suspendEventsOffset
      End SyncLock
    End Sub

    ''' <summary>
    ''' The reference count sits in the refCounterMask bits and is raised by 1. It saturates at the
    ''' mask value, like the suspension count.
    ''' </summary>
    Public Sub AddRef() Implements IUnknown.AddRef
      SyncLock Me
        If ((_register And refCounterMask) <> refCounterMask) Then Me._register += 1
      End SyncLock
    End Sub

    ''' <summary>
    ''' Dispose is called outside the lock once the count is zero. A call made while the count is
    ''' already zero also reaches Dispose, which does no further notification once the disposed flag
    ''' is set.
    ''' </summary>
    Public Sub ReleaseRef() Implements IUnknown.ReleaseRef
      Dim released As Boolean
      SyncLock Me
        If ((_register And refCounterMask) <> 0) Then Me._register -= 1
        released = ((_register And refCounterMask) = 0)
      End SyncLock
      If (released) Then
        Me.Dispose()
      End If
    End Sub

    Public ReadOnly Property IsDisposed As Boolean
      Get
        Return (_register And isDisposedFlag) = isDisposedFlag
      End Get
    End Property

    ''' <summary>
    ''' The first call suspends events, so later changes are only queued. It then tells each
    ''' observer in the current snapshot through OnDisposed and finally sets the disposed flag under
    ''' the lock. The disposing argument is not used here.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
      If ((_register And isDisposedFlag) = 0) Then
        Me.SuspendEvents()
        Dim observers As Object
        SyncLock Me
          observers = _observers
        End SyncLock
        If (TypeOf (observers) Is IModelPropertyBaseObserver) Then
          CType(observers, IModelPropertyBaseObserver).OnDisposed(Me)
        ElseIf (TypeOf (observers) Is IModelPropertyBaseObserver()) Then
          Dim stash As IModelPropertyBaseObserver() = CType(observers, IModelPropertyBaseObserver())
          For i As Integer = 0 To stash.Length - 1
            stash(i).OnDisposed(Me)
          Next
        End If
      End If
      SyncLock Me
        Me._register = Me._register Or isDisposedFlag
      End SyncLock
    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
      Dispose(True)
      GC.SuppressFinalize(Me)
    End Sub

    Public Function GetService(Of TService)() As TService Implements Interfaces.IServiceProvider.GetService
      Return CType(GetService(GetType(TService)), TService)
    End Function

    ''' <summary>
    ''' Answers with this object when it is of the requested type, otherwise asks the attached
    ''' provider. It returns Nothing when no provider is set. State uses this to find the owning
    ''' ModelRowBase.
    ''' </summary>
    Public Overridable Function GetService(ByVal serviceType As Type) As Object Implements System.IServiceProvider.GetService
      If (serviceType.IsAssignableFrom(Me.GetType())) Then
        Return Me
      ElseIf (_serviceProvider Is Nothing) Then
        Return Nothing
      Else
        Return _serviceProvider.GetService(serviceType)
      End If
    End Function

    Public ReadOnly Property Column As ModelColumn
      Get
        Return _column
      End Get
    End Property

    Public Overridable Property Constraints As enumConstraints
      Get
        Return _constraints
      End Get
      Set(value As enumConstraints)
        ' The args are built before the field changes so that they capture the old value.
        ' IsReadOnly also reports True while the ReadOnly constraint bit is set.
        If (_constraints <> value) Then
          Dim e As New PropertyChangedEventArgs(Of enumConstraints)("Constraints", _constraints, value)
          _constraints = value
          OnConstraintsChanged(e)
        End If
      End Set
    End Property

    Public Property Current As Object
      Get
        Return CurrentCore
      End Get
      Set(value As Object)
        CurrentCore = value
      End Set
    End Property

    Public ReadOnly Property DisplayName As String
      Get
        Return _column.DisplayName
      End Get
    End Property

    Public Overridable Property ErrorText As String
      Get
        ' _messages is Nothing whenever both texts are null or empty, so both getters return
        ' Nothing in that case.
        Return If(_messages?.ErrorText, Nothing)
      End Get
      Set(ByVal value As String)
        Dim lastErrorText As String = If(_messages?.ErrorText, Nothing)
        If (String.Compare(lastErrorText, value) <> 0) Then
          Dim e As New PropertyChangedEventArgs(Of String)("ErrorText", lastErrorText, value)
          ' Messages is immutable, so a new instance is built that keeps the current
          ' ValidationMessage. CreateInstance returns Nothing when both texts are empty.
          _messages = Messages.CreateInstance(value, If(_messages?.ValidationMessage, Nothing))
          OnErrorTextChanged(e)
        End If
      End Set
    End Property

    Protected Property HasConverter As Boolean
      Get
        Return ((_register And hasConverterFlag) <> 0)
      End Get
      Set(ByVal value As Boolean)
        SyncLock Me
          If (value) Then
            Me._register = Me._register Or hasConverterFlag
          ElseIf ((Me._register And hasConverterFlag) <> 0) Then
            Me._register = Me._register Xor hasConverterFlag
          End If
        End SyncLock
      End Set
    End Property

    Public Overridable ReadOnly Property InnerProperty As ModelProperty
      Get
        Return Nothing
      End Get
    End Property

    Public Overridable Property IsReadOnly As Boolean
      Get
        ' Read-only when either the explicit flag or the ReadOnly bit of Constraints is set.
        ' Clearing the flag does not make the property writable while that constraint remains.
        Return ((_register And isReadOnlyFlag) > 0) OrElse ((_constraints And enumConstraints.ReadOnly) = enumConstraints.ReadOnly)
      End Get
      Set(value As Boolean)
        SyncLock Me
          If (value) Then
            Me._register = Me._register Or isReadOnlyFlag
          ElseIf ((Me._register And isReadOnlyFlag) > 0) Then
            Me._register = Me._register Xor isReadOnlyFlag
          End If
        End SyncLock
      End Set
    End Property

    Public ReadOnly Property MULContents As IMULSupport
      Get
        Return Me
      End Get
    End Property

    Public ReadOnly Property Name As String
      Get
        Return _column.Name
      End Get
    End Property

    Public ReadOnly Property Original As Object
      Get
        Return OriginalCore
      End Get
    End Property

    Public ReadOnly Property RefCounter As Integer
      Get
        Return _register And refCounterMask
      End Get
    End Property

    Protected Property Refreshing As Boolean
      Get
        Return ((_register And refreshingFlag) > 0)
      End Get
      Set(value As Boolean)
        SyncLock Me
          If (value) Then
            Me._register = Me._register Or refreshingFlag
          ElseIf ((Me._register And refreshingFlag) > 0) Then
            Me._register = Me._register Xor refreshingFlag
          End If
        End SyncLock
      End Set
    End Property

    Public Overridable Sub ReplaceInnerProperty(ByVal innerProperty As ModelProperty, ByVal [raiseEvent] As Boolean)
    End Sub

    Public Overridable ReadOnly Property ReplaceInnerPropertySupported As Boolean
      Get
        Return False
      End Get
    End Property

    ''' <summary>
    ''' Follows InnerProperty recursively down to the property that has no inner property. In this
    ''' base class InnerProperty is Nothing, so Root is this object unless a subclass overrides it.
    ''' </summary>
    Public ReadOnly Property Root As ModelProperty
      Get
        Dim res As ModelProperty = Me.InnerProperty
        Return If(res Is Nothing, Me, res.Root)
      End Get
    End Property

    Public ReadOnly Property State As DataRowState
      Get
        ' The row state comes from a ModelRowBase reached through GetService, and falls back to
        ' Detached when no row is reachable.
        Dim model As ModelRowBase = Me.GetService(Of ModelRowBase)()
        If (Not (model Is Nothing)) Then Return model.State
        Return DataRowState.Detached
      End Get
    End Property

    Public Overridable Property Selected As Boolean
      Get
        Return ((_register And selectedFlag) > 0)
      End Get
      Set(value As Boolean)
        Dim prevValue As Boolean = Selected
        If (value <> prevValue) Then
          Dim e As New PropertyChangedEventArgs(Of Boolean)("Selected", prevValue, value)
          ' Setting and then Xor-ing when value is False leaves the bit equal to value whatever
          ' its earlier state was.
          SyncLock Me
            Me._register = Me._register Or selectedFlag
            If Not (value) Then Me._register = Me._register Xor selectedFlag
          End SyncLock
          OnSelectedChanged(e)
        End If
      End Set
    End Property

    Public Overridable Property ServiceProvider As Interfaces.IServiceProvider
      Get
        Return _serviceProvider
      End Get
      Protected Friend Set(value As Interfaces.IServiceProvider)
        _serviceProvider = value
      End Set
    End Property

    Public Overrides Function ToString() As String
      ' For example, Name "Qty" with DisplayName "Quantity" gives "Qty (DisplayName=Quantity)",
      ' and matching names give just "Qty".
      Return String.Concat(Name, If(Me.Name <> Me.DisplayName, " (DisplayName=" & Me.DisplayName & ")", ""))
    End Function

    Public Sub Update(ByVal value As Object, ByVal mulId As String, ByVal version As DataRowVersion)
      UpdateCore(value, mulId, version)
    End Sub

    Public Overridable Property ValidationMessage As String
      Get
        Return If(_messages?.ValidationMessage, Nothing)
      End Get
      Set(ByVal value As String)
        Dim lastValidationMessage As String = If(_messages?.ValidationMessage, Nothing)
        If (String.Compare(lastValidationMessage, value) <> 0) Then
          Dim e As New PropertyChangedEventArgs(Of String)("ValidationMessage", lastValidationMessage, value)
          ' Rebuilds the immutable pair and keeps the current ErrorText, the mirror of the
          ' ErrorText setter.
          _messages = Messages.CreateInstance(If(_messages?.ErrorText, Nothing), value)
          OnValidationMessageChanged(e)
        End If
      End Set
    End Property

    ''' <summary>
    ''' Immutable holder for the two message texts, so that a property with neither text stores only
    ''' Nothing.
    ''' </summary>
    Private Class Messages
      Private Sub New(ByVal errorTextValue As String, ByVal validationMessageValue As String)
        ErrorText = errorTextValue
        ValidationMessage = validationMessageValue
      End Sub


      ReadOnly Property ErrorText As String
      ReadOnly Property ValidationMessage As String

      Shared Function CreateInstance(errorText As String, validationMessage As String) As Messages
        ' Both texts empty or null means there is nothing to keep, so no instance is created.
        If (String.IsNullOrEmpty(errorText) AndAlso String.IsNullOrEmpty(validationMessage)) Then
          Return Nothing
        End If
        Return New Messages(errorText, validationMessage)
      End Function
    End Class

  End Class
End Namespace
