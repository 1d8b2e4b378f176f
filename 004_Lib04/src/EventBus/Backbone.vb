' Routes event and service-request arguments to in-process listeners and, optionally, to an
' external server. Listeners register through the IRegisterService obtained from GetService into a
' five-level tree keyed by PKey, firm, context, named action and action flag, where every level is
' a dictionary of child collections sharing one lock object. Dispatch walks the tree with the
' event's keys, at each level following both the exact key and the "*" wildcard branch, merges the
' hits into one set, orders them by OrderIndex and invokes them. When a listener reports its
' removal, empty stores raise Cleared upward so that each parent drops its empty children. The
' shared constructor creates the only instance, which Singleton exposes.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports System.Windows.Threading
Imports Lib04.Common.Enums
Imports PatConstants

Namespace EventBus
    Public NotInheritable Class Backbone
        Implements IServiceProvider, IRegisterService

        Public Function GetService(Of TService)() As TService
            ' For a value-type TService the Nothing returned for an unsupported type converts to
            ' that type's default value rather than failing.
            Return CType(GetService(GetType(TService)), TService)
        End Function

        Public Function GetService(serviceType As Type) As Object Implements IServiceProvider.GetService
            ' IRegisterService is the only service offered, and it is how callers reach the
            ' private AddListener overloads. Any other type yields Nothing.
            If serviceType Is GetType(IRegisterService) Then
                Return Me
            End If
            Return Nothing
        End Function

        Friend Interface IRegisterService
            Function AddListener(listener As WeakListener, listenOnFirm As String, listenOnContext As String, listenOnPKey As String, listenOnActions() As Enums.enumEventBusAction, listenOnNamedActions() As String) As Integer
            Function AddListener(listener As WeakListener, listenOnFirm As String, listenOnContext As String, listenOnPKeys() As String, listenOnActions() As Enums.enumEventBusAction, listenOnNamedActions() As String) As Integer
        End Interface

        Private Function AddListener(listener As WeakListener, listenOnFirm As String, listenOnContext As String, listenOnPKey As String, listenOnActions() As Enums.enumEventBusAction, listenOnNamedActions() As String) As Integer Implements IRegisterService.AddListener
            SyncLock _syncObject
            Try
                ' Each Add descends one level, creating missing nodes on the way: PKey to firm to
                ' context to the list of named-action nodes. Null or empty keys and "%" become
                ' "*", and no named actions means the "*" named action. listenOnActions must not
                ' be Nothing, because it is enumerated by a LINQ query further down.
                For Each actionCollection As ClassifiedByEventBusAction In _listeners.Add(listenOnPKey).Add(listenOnFirm).Add(listenOnContext).Add(listenOnNamedActions)
                    actionCollection.Add(listenOnActions, listener)
                Next
                ' The Return value is computed before Finally runs, so the caller receives the
                ' counter's value before the increment. The first registration gets 0, the second
                ' 1, and so on.
                Return _listenersCounter
            Finally
                _listenersCounter += 1
            End Try
            End SyncLock
        End Function

        Private Function AddListener(listener As WeakListener, listenOnFirm As String, listenOnContext As String, listenOnPKeys() As String, listenOnActions() As Enums.enumEventBusAction, listenOnNamedActions() As String) As Integer Implements IRegisterService.AddListener
            SyncLock _syncObject
            Try
                ' Unlike the single-key overload, several PKeys are allowed here. The listener is
                ' stored once under every resulting firm node, so one registration can sit in many
                ' leaves.
                For Each firmCollection As ClassifiedByFirm In _listeners.Add(listenOnPKeys)
                    For Each actionCollection As ClassifiedByEventBusAction In firmCollection.Add(listenOnFirm).Add(listenOnContext).Add(listenOnNamedActions)
                        actionCollection.Add(listenOnActions, listener)
                    Next
                Next
                Return _listenersCounter
            Finally
                _listenersCounter += 1
            End Try
            End SyncLock
        End Function

        ''' <summary>
        ''' Leaf-parent level: maps each action flag to the ListenerStore holding the listeners for
        ''' that flag. It keeps the base ReviseKey, so action keys are stored unchanged.
        ''' </summary>
        Private Class ClassifiedByEventBusAction
            Inherits WeakListenerCollection(Of String, Enums.enumEventBusAction, ListenerStore)

            Public Sub New(syncObject As Object, id As String)
                MyBase.New(syncObject, id)
            End Sub

            Public Overloads Sub Add(listenOnActions() As Enums.enumEventBusAction, listener As WeakListener)
                ' A duplicate flag in the array returns the same store twice, and the store's
                ' HashSet ignores the second insertion of the listener.
                For Each store In MyBase.Add(listenOnActions)
                    store.Add(listener)
                Next
            End Sub

            Protected Overrides Function CreateCollection(listenOnAction As Enums.enumEventBusAction) As ListenerStore
                Return New ListenerStore(_syncObject, listenOnAction)
            End Function

            Public Overloads Function CollectListeners(result As HashSet(Of WeakListener), action As Enums.enumEventBusAction) As HashSet(Of WeakListener)
                Dim map As ListenerStore = Nothing
                SyncLock _syncObject
                    action = ReviseKey(action)
                    If _map.TryGetValue(action, map) Then
                        map.CopyListenersTo(result)
                    End If
                    ' The wildcard store is merged as well, unless the requested action already is
                    ' the wildcard, which would add the same store twice. For example, an action A
                    ' collects the listeners under A and under wildcard.
                    If action <> Enums.enumEventBusAction.wildcard AndAlso _map.TryGetValue(Enums.enumEventBusAction.wildcard, map) Then
                        map.CopyListenersTo(result)
                    End If
                End SyncLock
                Return result
            End Function
        End Class

        Private Class ClassifiedByNamedActions
            Inherits WeakListenerStringCollection(Of String, ClassifiedByEventBusAction)

            Public Sub New(syncObject As Object, id As String)
                MyBase.New(syncObject, id)
            End Sub

            ''' <summary>
            ''' The single-key Add is hidden and made a compile error at this level, so registration
            ''' always goes through the array overload with its default below.
            ''' </summary>
            <EditorBrowsable(EditorBrowsableState.Never)>
            <Obsolete("Use Add(String())", True)>
            Public Overrides Function Add(namedAction As String) As ClassifiedByEventBusAction
                Return MyBase.Add(namedAction)
            End Function

            Public Overrides Function Add(namedActions() As String) As List(Of ClassifiedByEventBusAction)
                ' Registering without named actions means listening to every named action.
                ' Example: Nothing or {} becomes {"*"}, which ReviseKey leaves as "*".
                If namedActions Is Nothing OrElse namedActions.Length = 0 Then namedActions = {csWildCard}
                Return MyBase.Add(namedActions)
            End Function

            Protected Overrides Function CreateCollection(namedAction As String) As ClassifiedByEventBusAction
                Return New ClassifiedByEventBusAction(_syncObject, namedAction)
            End Function

            Public Overloads Function CollectListeners(result As HashSet(Of WeakListener), namedAction As String, action As Enums.enumEventBusAction) As HashSet(Of WeakListener)
                Dim map As ClassifiedByEventBusAction = Nothing
                ' A missing named action on the event is looked up as "*", so only wildcard
                ' registrations match it, and the second branch below is skipped.
                namedAction = ReviseKey(namedAction)
                SyncLock _syncObject
                    If _map.TryGetValue(namedAction, map) Then
                        map.CollectListeners(result, action)
                    End If
                    If namedAction <> csWildCard AndAlso _map.TryGetValue(csWildCard, map) Then
                        map.CollectListeners(result, action)
                    End If
                End SyncLock
                Return result
            End Function
        End Class

        Private Class ClassifiedByContext
            Inherits WeakListenerStringCollection(Of String, ClassifiedByNamedActions)

            Public Sub New(syncObject As Object, id As String)
                MyBase.New(syncObject, id)
            End Sub

            ''' <summary>
            ''' Only one context per registration is allowed: the array overload is a compile error
            ''' here.
            ''' </summary>
            <EditorBrowsable(EditorBrowsableState.Never)>
            <Obsolete("Use Add(String)", True)>
            Public Overrides Function Add(contexts() As String) As List(Of ClassifiedByNamedActions)
                Return MyBase.Add(contexts)
            End Function

            Public Overrides Function Add(context As String) As ClassifiedByNamedActions
                Return MyBase.Add(context)
            End Function

            Protected Overrides Function CreateCollection(context As String) As ClassifiedByNamedActions
                Return New ClassifiedByNamedActions(_syncObject, context)
            End Function

            ''' <summary>
            ''' Revises the event's context, then searches the exact context node and the "*" node,
            ''' passing the remaining keys down unchanged.
            ''' </summary>
            Public Overloads Function CollectListeners(result As HashSet(Of WeakListener), context As String, namedAction As String, action As Enums.enumEventBusAction) As HashSet(Of WeakListener)
                Dim map As ClassifiedByNamedActions = Nothing
                context = ReviseKey(context)
                SyncLock _syncObject
                    If _map.TryGetValue(context, map) Then
                        map.CollectListeners(result, namedAction, action)
                    End If
                    If context <> csWildCard AndAlso _map.TryGetValue(csWildCard, map) Then
                        map.CollectListeners(result, namedAction, action)
                    End If
                End SyncLock
                Return result
            End Function
        End Class

        Private Class ClassifiedByFirm
            Inherits WeakListenerStringCollection(Of String, ClassifiedByContext)

            Public Sub New(syncObject As Object, id As String)
                MyBase.New(syncObject, id)
            End Sub

            ''' <summary>
            ''' Only one firm per registration is allowed: the array overload is a compile error
            ''' here.
            ''' </summary>
            <EditorBrowsable(EditorBrowsableState.Never)>
            <Obsolete("Use Add(String)", True)>
            Public Overrides Function Add(firms() As String) As List(Of ClassifiedByContext)
                Return MyBase.Add(firms)
            End Function

            Public Overrides Function Add(firm As String) As ClassifiedByContext
                Return MyBase.Add(firm)
            End Function

            Protected Overrides Function CreateCollection(firm As String) As ClassifiedByContext
                Return New ClassifiedByContext(_syncObject, firm)
            End Function

            ''' <summary>
            ''' Firm-level search. Example: event firm "F" reaches listeners registered under "F"
            ''' and under "*", and a listener found through both is kept once by the HashSet.
            ''' </summary>
            Public Overloads Function CollectListeners(result As HashSet(Of WeakListener), firm As String, context As String, namedAction As String, action As Enums.enumEventBusAction) As HashSet(Of WeakListener)
                Dim map As ClassifiedByContext = Nothing
                firm = ReviseKey(firm)
                SyncLock _syncObject
                    If _map.TryGetValue(firm, map) Then
                        map.CollectListeners(result, context, namedAction, action)
                    End If
                    If firm <> csWildCard AndAlso _map.TryGetValue(csWildCard, map) Then
                        map.CollectListeners(result, context, namedAction, action)
                    End If
                End SyncLock
                Return result
            End Function
        End Class

        ''' <summary>
        ''' Root of the tree. It is created directly rather than through GetOrCreateCollection, so
        ''' its identifier is Nothing and no Cleared handler is attached to it.
        ''' </summary>
        Private Class ClassifiedByPKey
            Inherits WeakListenerStringCollection(Of String, ClassifiedByFirm)

            Public Sub New(syncObject As Object)
                MyBase.New(syncObject, Nothing)
            End Sub

            Public Overrides Function Add(pKeys() As String) As List(Of ClassifiedByFirm)
                Return MyBase.Add(pKeys)
            End Function

            Public Overrides Function Add(pKey As String) As ClassifiedByFirm
                Return MyBase.Add(pKey)
            End Function

            Protected Overrides Function CreateCollection(pKey As String) As ClassifiedByFirm
                Return New ClassifiedByFirm(_syncObject, pKey)
            End Function

            ''' <summary>
            ''' Each of the five levels may branch into exact and wildcard, so one lookup visits at
            ''' most 2^5 = 32 leaf paths. All hits accumulate in the same result set.
            ''' </summary>
            Public Overloads Function CollectListeners(result As HashSet(Of WeakListener), pKey As String, firm As String, context As String, namedAction As String, action As Enums.enumEventBusAction) As HashSet(Of WeakListener)
                Dim map As ClassifiedByFirm = Nothing
                pKey = ReviseKey(pKey)
                SyncLock _syncObject
                    If _map.TryGetValue(pKey, map) Then
                        map.CollectListeners(result, firm, context, namedAction, action)
                    End If
                    If pKey <> csWildCard AndAlso _map.TryGetValue(csWildCard, map) Then
                        map.CollectListeners(result, firm, context, namedAction, action)
                    End If
                End SyncLock
                Return result
            End Function
        End Class

        Public Shared _ApplicationType As enumApplicationType = enumApplicationType.undefined

        Public Shared Property ApplicationType() As enumApplicationType
            Get
                Return _ApplicationType
            End Get
            Set(value As enumApplicationType)
                _ApplicationType = value
            End Set
        End Property

        Private _dispatcher As Dispatcher
        Private _ewhIdle As EventWaitHandle
        Private _idleThread As Thread
        Private _listenersCounter As Integer = 0
        ''' <summary>
        ''' The whole listener tree shares _syncObject, so a single lock covers registration, lookup
        ''' and pruning.
        ''' </summary>
        Private _listeners As ClassifiedByPKey
        Private WithEvents _server As IServer
        Private Shared _singleton As Backbone
        Private _syncObject As Object
        ''' <summary>
        ''' Holds the background dispatch threads that are still running. A thread is added before
        ''' it starts and removes itself when it finishes.
        ''' </summary>
        Private _threads As New Dictionary(Of Thread, Object)

        Public Sub DispatchEvent(e As EventArgs, runAt As Enums.enumEventBusRunAt)
            ' With the synchronous bit, or runAt CurrentThread, the listeners run on the caller's
            ' thread before this returns. Otherwise each dispatch gets its own thread, and the
            ' caller cannot see the outcome or any exceptions.
            If (e.Action And Enums.enumEventBusAction.synchronous) OrElse (runAt And Enums.enumEventBusRunAt.CurrentThread) = Enums.enumEventBusRunAt.CurrentThread Then
                DispatchEventCore(e, runAt)
                Return
            End If
            ' The lambda adapts the private core method to the delegate signature
            ' InvokeAsynchronous expects.
            InvokeAsynchronous(Sub(a, b) DispatchEventCore(a, b), e, runAt)
        End Sub

        Private Sub DispatchEventCore(e As EventArgs, runAt As Enums.enumEventBusRunAt)
            ' Local listeners run first, so one of them can set Handled and keep the event from
            ' being forwarded to the server.
            If (runAt And Enums.enumEventBusRunAt.intern) Then InvokeListeners(e)
            If _server IsNot Nothing AndAlso Not e.Handled AndAlso (runAt And Enums.enumEventBusRunAt.extern) Then
                _server.DispatchEvent(e)
            End If
        End Sub

        Public Sub DispatchServiceRequest(e As EventArgs, runAt As Enums.enumEventBusRunAt)
            If (e.Action And Enums.enumEventBusAction.synchronous) OrElse (runAt And Enums.enumEventBusRunAt.CurrentThread) = Enums.enumEventBusRunAt.CurrentThread Then
                DispatchServiceRequestCore(e, runAt)
                Return
            End If
            InvokeAsynchronous(Sub(a, b) DispatchServiceRequestCore(a, b), e, runAt)
        End Sub

        Private Sub DispatchServiceRequestCore(e As EventArgs, runAt As Enums.enumEventBusRunAt)
            If (runAt And Enums.enumEventBusRunAt.intern) Then InvokeListeners(e)
            If _server IsNot Nothing AndAlso Not e.Handled AndAlso (runAt And Enums.enumEventBusRunAt.extern) Then
                ' The server's answer is handed back through the request's own Reply, so a
                ' synchronous caller sees it on e once this returns.
                e.Reply(_server.DispatchServiceRequest(e), True)
            End If
        End Sub

        Private Sub InvokeAsynchronous(method As Action(Of EventArgs, Enums.enumEventBusAction), e As EventArgs, runAt As Enums.enumEventBusAction)
            Dim worker As New ThreadStart(Sub()
                                              ' Any exception from the dispatch is caught and
                                              ' discarded on the worker thread. The Finally still
                                              ' removes the thread from _threads.
                                              Try
                                                  method(e, runAt)
                                              Catch
                                              Finally
                                                  SyncLock _syncObject
                                                      _threads.Remove(Thread.CurrentThread)
                                                  End SyncLock
                                              End Try
                                          End Sub)
            Dim workerThread As New Thread(worker)
            ' As a background thread, it does not keep the process alive at shutdown.
            workerThread.IsBackground = True
            SyncLock _syncObject
                ' Registering the thread before Start guarantees that the worker's own Remove in
                ' Finally can never run before this Add.
                _threads.Add(workerThread, Nothing)
            End SyncLock
            workerThread.Start()
        End Sub

        Private Const csWildCard As String = "*"

        Private Sub InvokeListeners(e As EventArgs)
            Dim action As Enums.enumEventBusAction = Enums.enumEventBusAction.synchronous Or Enums.enumEventBusAction.handledSupported
            ' Or followed by Xor clears exactly the synchronous and handledSupported bits and
            ' keeps all others. Example: synchronous Or A becomes A, so the lookup is done on the
            ' plain action flag.
            InvokeListeners(e, (e.Action Or action) Xor action)
        End Sub

        Private Sub InvokeListeners(e As EventArgs, action As Enums.enumEventBusAction)
            ' When e converts to a firm enumerator, the lookup and invocation run once per
            ' MoveNext step, reading e's keys again each time. An exception in one step is
            ' swallowed so the remaining steps still run.
            Dim enumerator As EventArgs.FirmEnumerator = CType(e, EventArgs.FirmEnumerator)
            If enumerator Is Nothing Then
                InvokeListenersCore(e, action)
                Return
            End If
            Do While enumerator.MoveNext
                Try
                    InvokeListenersCore(e, action)
                Catch
                End Try
            Loop
        End Sub

        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub InvokeListenersCore(e As EventArgs, action As Enums.enumEventBusAction)
            ' The lookup copies listeners into a new set under the lock. The listeners then run
            ' outside it, on a snapshot unaffected by registrations or removals made during the
            ' calls.
            Dim listeners As HashSet(Of WeakListener) = Me._listeners.CollectListeners(New HashSet(Of WeakListener),
                e.PKey, e.Firm, e.Context, e.NamedAction, action)
            ' Ordering by OrderIndex fixes the call order, which a HashSet does not provide. An
            ' exception thrown by a listener leaves this loop and skips the listeners after it.
            Dim listenersArray As WeakListener() =
                (From listener In listeners
                 Order By listener.OrderIndex).ToArray
            Dim maxIndex As Integer = listenersArray.Length - 1
            For index As Integer = 0 To maxIndex
                listenersArray(index).Invoke(e)
            Next
        End Sub

        Public Shared ReadOnly Property Singleton() As Backbone
            Get
                Return _singleton
            End Get
        End Property

        Private Sub New()
            'This coding is based on that we are not allowed to generate any instance of Backbone
            'without firing shared constructor as this contains necessary initialization
            Dim callStack As New StackTrace
            ' A type's shared constructor is its static, non-public, parameterless
            ' ConstructorInfo, so its MethodHandle can be compared against each caller frame
            ' below.
            Dim sharedConstructor As ConstructorInfo = Me.GetType.GetConstructor(BindingFlags.Static Or BindingFlags.NonPublic, Nothing, New Type() {}, Nothing)
            For Each frame As StackFrame In callStack.GetFrames
                If frame.GetMethod.MethodHandle = sharedConstructor.MethodHandle Then
                    ' The lock object and the root node are created only on this path.
                    ' Construction from anywhere else throws below, leaving Singleton as the only
                    ' usable instance.
                    _syncObject = New Object
                    _listeners = New ClassifiedByPKey(_syncObject)
                    Return
                End If
            Next
            Throw New NotImplementedException("Constructor of Backbone not implemented")
        End Sub

        Shared Sub New()
            ' Runs once per AppDomain before first use of Backbone, so the instance check in the
            ' instance constructor finds this frame on the stack.
            _singleton = New Backbone
        End Sub

        ''' <summary>
        ''' A single shared argument is passed with every Cleared event, since those events carry no
        ''' data.
        ''' </summary>
        Private Shared _eventArgs As New System.EventArgs

        Public Property Server() As IServer
            Get
                Return _server
            End Get
            Set(value As IServer)
                _server = value
            End Set
        End Property

        ''' <summary>
        ''' Common base of all tree nodes. Cleared tells the parent node that this node has become
        ''' empty, and Identifier is the key under which the parent stores it.
        ''' </summary>
        Private MustInherit Class WeakListenerCollection(Of TIdentifier)
            Public Event Cleared As EventHandler
            Protected ReadOnly _syncObject As Object
            Public MustOverride ReadOnly Property Identifier() As TIdentifier

            Protected Sub New(syncObject As Object)
                _syncObject = syncObject
            End Sub

            Protected Sub OnCleared()
                RaiseEvent Cleared(Me, _eventArgs)
            End Sub
        End Class

        ''' <summary>
        ''' The constraint requires each child's identifier type to equal this node's key type. That
        ''' lets CollectionCleared remove a child from _map by its Identifier.
        ''' </summary>
        Private MustInherit Class WeakListenerCollection(Of TIdentifier, TKey, TCollection As WeakListenerCollection(Of TKey))
            Inherits WeakListenerCollection(Of TIdentifier)

            Protected _map As New Dictionary(Of TKey, TCollection)
            Private _identifier As TIdentifier

            Protected MustOverride Function CreateCollection(key As TKey) As TCollection

            Protected Sub New(syncObject As Object, id As TIdentifier)
                MyBase.New(syncObject)
                _identifier = id
            End Sub

            Public Overloads Overridable Function Add(key As TKey) As TCollection
                key = ReviseKey(key)
                ' For string levels ReviseKey never returns Nothing, so a node is always found or
                ' created. The Nothing branch only matters for a ReviseKey that can yield Nothing.
                If key IsNot Nothing Then Return GetOrCreateCollection(key)
                Return Nothing
            End Function

            Public Overloads Overridable Function Add(keys() As TKey) As List(Of TCollection)
                ' Keys that revise to the same value return the same node more than once. Example:
                ' {"a", "", "%"} yields the nodes for "a", "*" and "*".
                Return (From key In keys
                        Let collection As TCollection = Add(key)
                        Where collection IsNot Nothing).Select(Function(entry) entry.collection).ToList
            End Function

            Private Sub CollectionCleared(sender As Object, e As System.EventArgs)
                SyncLock _syncObject
                    Dim collection As TCollection = CType(sender, TCollection)
                    ' A child's Identifier is the key it was created under, because
                    ' CreateCollection passes that key as the child's id.
                    _map.Remove(collection.Identifier)
                    ' Return inside SyncLock releases the lock. Only when the last child is gone
                    ' does this node report itself empty to its own parent, after the lock is
                    ' released.
                    If _map.Count > 0 Then Return
                End SyncLock
                OnCleared()
            End Sub

            Protected Function GetOrCreateCollection(key As TKey) As TCollection
                SyncLock _syncObject
                    ' Lookup and creation happen under the same lock, so two concurrent
                    ' registrations with one key share a single node.
                    If _map.ContainsKey(key) Then Return _map(key)
                    Dim newCollection As TCollection = CreateCollection(key)
                    _map.Add(key, newCollection)
                    ' The handler lets this node prune the child once the child reports that it is
                    ' empty.
                    AddHandler newCollection.Cleared, AddressOf CollectionCleared
                    Return newCollection
                End SyncLock
            End Function

            Public Overrides ReadOnly Property Identifier() As TIdentifier
                Get
                    Return _identifier
                End Get
            End Property

            Protected Overridable Function ReviseKey(key As TKey) As TKey
                Return key
            End Function
        End Class

        Private MustInherit Class WeakListenerStringCollection(Of TIdentifier, TCollection As WeakListenerCollection(Of String))
            Inherits WeakListenerCollection(Of TIdentifier, String, TCollection)

            Protected Sub New(syncObject As Object, id As TIdentifier)
                MyBase.New(syncObject, id)
            End Sub

            Protected Overrides Function ReviseKey(key As String) As String
                ' Null, empty and "%" all mean "any", so they are stored and searched as "*".
                ' Example: ReviseKey("%") gives "*", and ReviseKey("X") gives "X".
                If Not String.IsNullOrEmpty(key) AndAlso key <> "%" Then Return key
                Return csWildCard
            End Function
        End Class

        ''' <summary>
        ''' Leaf node holding the actual listeners for one action flag. It has no children and
        ''' prunes itself through Cleared when its set becomes empty.
        ''' </summary>
        Private Class ListenerStore
            Inherits WeakListenerCollection(Of Enums.enumEventBusAction)

            Private _identifier As Enums.enumEventBusAction
            Private _listeners As New HashSet(Of WeakListener)

            Public Sub New(syncObject As Object, id As Enums.enumEventBusAction)
                MyBase.New(syncObject)
                _identifier = id
            End Sub

            Public Sub Add(listener As WeakListener)
                SyncLock _syncObject
                    ' Only a first-time insertion subscribes to ListenerRemoved, so each store
                    ' holds at most one handler per listener.
                    If listener IsNot Nothing AndAlso _listeners.Add(listener) Then
                        AddHandler listener.ListenerRemoved, AddressOf ListenerRemoved
                    End If
                End SyncLock
            End Sub

            ''' <summary>
            ''' Empties the store and detaches from every listener without raising Cleared, so the
            ''' parent keeps this now-empty store in its map.
            ''' </summary>
            Public Sub Clear()
                SyncLock _syncObject
                    For Each listener In _listeners
                        RemoveHandler listener.ListenerRemoved, AddressOf ListenerRemoved
                    Next
                    _listeners.Clear()
                End SyncLock
            End Sub

            Public Sub CopyListenersTo(listeners As HashSet(Of WeakListener))
                SyncLock _syncObject
                    For Each listener In _listeners
                        listeners.Add(listener)
                    Next
                End SyncLock
            End Sub

            Public ReadOnly Property Count() As Integer
                Get
                    SyncLock _syncObject
                        Return _listeners.Count
                    End SyncLock
                End Get
            End Property

            Public Overrides ReadOnly Property Identifier() As Enums.enumEventBusAction
                Get
                    Return _identifier
                End Get
            End Property

            ''' <summary>
            ''' Drops a listener that reports its removal. When the store becomes empty it raises
            ''' Cleared while still holding the lock so the parent can prune it.
            ''' </summary>
            Private Sub ListenerRemoved(sender As Object, e As System.EventArgs)
                ' Removal locks the shared tree object. The Cleared chain raised inside it
                ' re-enters the same Monitor on this thread when the parents take their locks.
                SyncLock _syncObject
                    Dim listener As WeakListener = CType(sender, WeakListener)
                    RemoveHandler listener.ListenerRemoved, AddressOf ListenerRemoved
                    _listeners.Remove(listener)
                    If _listeners.Count = 0 Then OnCleared()
                End SyncLock
            End Sub
        End Class

    End Class
End Namespace
