' Subscribes a handler to an event found by name through reflection, routing the subscription
' through a proxy object that keeps the event source, the handler and the manager in WeakReference
' fields. AddHandler looks the event up on the source type and takes a cached factory for the
' delegate's sender and argument types. The factory builds a typed proxy, which registers itself
' in the manager's HandlerCollection and attaches its HandleEvent method to the event.
' RemoveHandler finds the proxy by the handler's target object and method handle, detaches it, and
' drops it from the collection. Registration and removal both lock that collection.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports ObroFen.Common.Generic
Imports ObroFen.Collections.Generic

Namespace Common

Public Class WeakEventManager

#Region " Helper classes "

    ''' <summary>
    ''' Indexes proxies two ways: by proxy, to recover its handler, and by handler target then
    ''' method handle, to find proxies from a handler delegate.
    ''' </summary>
    Private Class HandlerCollection

        Private _handlers As Dictionary(Of WeakEventHandler, [Delegate]) = New Dictionary(Of WeakEventHandler, [Delegate])()
        ''' <summary>
        ''' The outer factory builds a per-target inner dictionary, whose own factory builds an
        ''' empty set per method handle; Add indexes straight into both levels without checking for
        ''' missing keys.
        ''' </summary>
        Private _weakEventHandlers As AllowNullDictionary(Of Object, AllowNullDictionary(Of RuntimeMethodHandle, Global.System.Collections.Generic.HashSet(Of WeakEventHandler))) = New AllowNullDictionary(Of Object, AllowNullDictionary(Of RuntimeMethodHandle, Global.System.Collections.Generic.HashSet(Of WeakEventHandler)))(AddressOf CreateInnerCollection)

        ''' <summary>
        ''' Called from the WeakEventHandler constructor while the caller holds the lock on this
        ''' collection.
        ''' </summary>
        Public Sub Add([handler] As [Delegate], weakHandler As WeakEventHandler)
            Me._handlers(weakHandler) = [handler]
            Me._weakEventHandlers([handler].Target)([handler].Method.MethodHandle).Add(weakHandler)
        End Sub

        Private Shared Function CreateInnerCollection(key As Object) As AllowNullDictionary(Of RuntimeMethodHandle, Global.System.Collections.Generic.HashSet(Of WeakEventHandler))
            Return New AllowNullDictionary(Of RuntimeMethodHandle, Global.System.Collections.Generic.HashSet(Of WeakEventHandler))(Function(rmh) New Global.System.Collections.Generic.HashSet(Of WeakEventHandler)())
        End Function

        ''' <summary>
        ''' Unknown proxies are ignored. Emptied method sets and then emptied target entries are
        ''' pruned so no empty keys remain.
        ''' </summary>
        Public Sub Remove(weakHandler As WeakEventHandler)
            Dim [handler] As [Delegate] = Nothing
            Dim values As AllowNullDictionary(Of RuntimeMethodHandle, Global.System.Collections.Generic.HashSet(Of WeakEventHandler)) = Nothing
            Dim methods As Global.System.Collections.Generic.HashSet(Of WeakEventHandler) = Nothing
            If Not Me._handlers.TryGetValue(weakHandler, [handler]) Then Return
            Me._handlers.Remove(weakHandler)
            If Not Me._weakEventHandlers.TryGetValue([handler].Target, values) Then Return
            methods = values([handler].Method.MethodHandle)
            methods.Remove(weakHandler)

            If methods.Count = 0 Then
                values.Remove([handler].Method.MethodHandle)
            End If

            If values.Count = 0 Then
                Me._weakEventHandlers.Remove([handler].Target)
            End If

        End Sub

        ''' <summary>
        ''' Yields at most one proxy: the first in the set whose source and event name match,
        ''' because of the Exit For after the Yield.
        ''' </summary>
        Public Iterator Function GetWeakHandlers([handler] As [Delegate], target As Object, eventName As String) As IEnumerable(Of WeakEventHandler)
            Dim methods As Global.System.Collections.Generic.HashSet(Of WeakEventHandler) = Nothing
            Dim values As AllowNullDictionary(Of RuntimeMethodHandle, Global.System.Collections.Generic.HashSet(Of WeakEventHandler)) = Nothing
            If (Not Me._weakEventHandlers.TryGetValue([handler].Target, values)) OrElse (Not values.TryGetValue([handler].Method.MethodHandle, methods)) Then Return

            For Each weakHandler As WeakEventHandler In methods
                If weakHandler.IsConnectedWith(target, eventName) Then
                    Yield weakHandler
                    Exit For
                End If
            Next
        End Function
    End Class

    ''' <summary>
    ''' Base of the per-type proxies; it keeps the source, handler and manager only as weak
    ''' references.
    ''' </summary>
    Private MustInherit Class WeakEventHandler
        Private ReadOnly _argumentLength As Integer
        Private _ei As EventInfo
        Private ReadOnly _wrHandler As WeakReference(Of [Delegate])
        Private ReadOnly _wrManager As WeakReference(Of WeakEventManager)
        Private ReadOnly _wrTarget As WeakReference(Of Object)

        ''' <summary>
        ''' Registration happens under the manager's collection lock, before the subclass attaches
        ''' the proxy to the event.
        ''' </summary>
        Private Sub New(manager As WeakEventManager, target As Object, ei As EventInfo, [handler] As [Delegate])
            SyncLock manager._handlers
                Me._wrManager = manager
                Me._wrTarget = New WeakReference(Of Object)(target)
                Me._ei = ei
                Me._wrHandler = [handler]
                manager._handlers.Add([handler], Me)
                ' The handler's parameter count decides how HandleEvent builds the argument array.
                Me._argumentLength = [handler].Method.GetParameters().Length
            End SyncLock
        End Sub

        ''' <summary>
        ''' Returns Nothing rather than throwing when the event is missing, the signature does not
        ''' fit or any reflection step fails; AddHandler then reports False.
        ''' </summary>
        Public Shared Function CreateInstance(Of TEventSource)(manager As WeakEventManager, target As TEventSource, eventName As String, [handler] As [Delegate]) As WeakEventHandler
            Try
                ' A Nothing target means a static event is searched, otherwise an instance event.
                ' The name match ignores case.
                Dim flags = CType(IIf(target Is Nothing, BindingFlags.Static, BindingFlags.Instance), BindingFlags)
                Dim ei As EventInfo = GetType(TEventSource).GetEvent(eventName, BindingFlags.IgnoreCase Or flags Or BindingFlags.NonPublic Or BindingFlags.[Public])
                Const SIGNATURE_ARGUMENT_COUNT As Integer = 2

                If ei IsNot Nothing Then
                    Dim delegateMethod As MethodInfo = ei.EventHandlerType.GetMethod("Invoke")

                    ' Only two-parameter delegates whose second parameter is assignable to
                    ' EventArgs are accepted, for example EventHandler(Of MyArgs) with (Object,
                    ' MyArgs).
                    If delegateMethod IsNot Nothing AndAlso If(delegateMethod.GetParameters()?.Length, 0) = SIGNATURE_ARGUMENT_COUNT AndAlso GetType(EventArgs).IsAssignableFrom(delegateMethod.GetParameters(1).ParameterType) Then
                        ' The factory's type arguments come from the delegate's own parameter
                        ' types, not from TEventSource, so HandleEvent's signature matches the
                        ' event's delegate type.
                        Dim factory As WeakEventHandlerFactory = WeakEventHandlerFactory.GetInstance(delegateMethod.GetParameters(0).ParameterType, delegateMethod.GetParameters(1).ParameterType)
                        Return factory?.CreateWeakEventHandler(manager, target, ei, [handler])
                    End If
                End If

            Catch
            End Try

            Return Nothing
        End Function

        ''' <summary>
        ''' The source is compared by reference and the name ignores case, matching how
        ''' CreateInstance resolved the event.
        ''' </summary>
        Public Function IsConnectedWith(target As Object, eventName As String) As Boolean
            Return target Is Me._wrTarget.Target AndAlso Me._ei.Name.Equals(eventName, StringComparison.InvariantCultureIgnoreCase)
        End Function

        Public MustOverride Function [RemoveHandler](target As Object) As Boolean

        Private Class TypedWeakEventHandler(Of TEventSource, TEventArgs As EventArgs)
            Inherits WeakEventHandler

            ''' <summary>
            ''' Resolved once per closed generic type and bound to each instance in the constructor.
            ''' </summary>
            Private Shared _miHandleEvent As MethodInfo = GetType(TypedWeakEventHandler(Of TEventSource, TEventArgs)).GetMethod("HandleEvent", BindingFlags.Instance Or BindingFlags.NonPublic)
            Private _eventHandlerProxy As [Delegate]

            Public Sub New(manager As WeakEventManager, target As Object, ei As EventInfo, [handler] As [Delegate])
                MyBase.New(manager, target, ei, [handler])
                ' The proxy delegate targets this object, so the event source references the proxy
                ' rather than the handler's owner.
                Me._eventHandlerProxy = TypedWeakEventHandler(Of TEventSource, TEventArgs)._miHandleEvent.CreateDelegate(ei.EventHandlerType, Me)
                ei.AddEventHandler(target, Me._eventHandlerProxy)
            End Sub

            Private Sub HandleEvent(sender As TEventSource, e As TEventArgs)
                Dim handlerDelegate = CType(Me._wrHandler, [Delegate])
                ' When no handler can be read back, the proxy detaches itself from the sender
                ' instead of invoking anything.
                If handlerDelegate Is Nothing Then
                    Me.RemoveHandler(sender)
                Else
                    Dim args As Object() = CType(Array.CreateInstance(GetType(Object), Me._argumentLength), Object())
                    ' A 0-parameter handler gets no arguments. A 1-parameter handler gets the
                    ' sender, or e when sender is Nothing. Anything larger gets sender and e in
                    ' the first two slots.
                    Select Case Me._argumentLength
                        Case 0
                        Case 1
                            args(0) = If(CObj(sender), e)
                        Case Else
                            args(0) = sender
                            args(1) = e
                    End Select

                    handlerDelegate.DynamicInvoke(args)
                End If
            End Sub

            ''' <summary>
            ''' Acts only when the given object is the same one this proxy was attached to. It
            ''' detaches the proxy, clears the event reference and unregisters the proxy from the
            ''' manager if the manager is still reachable.
            ''' </summary>
            Public Overrides Function [RemoveHandler](target As Object) As Boolean
                If target Is Me._wrTarget.Target Then
                    Dim manager As WeakEventManager = CType(Me._wrManager, WeakEventManager)
                    Me._ei?.RemoveEventHandler(target, Me._eventHandlerProxy)
                    Me._ei = Nothing

                    If manager IsNot Nothing Then

                        ' The lock on the manager's collection is reentrant, so this also works
                        ' when reached from WeakEventManager.RemoveHandler, which already holds
                        ' it.
                        SyncLock manager._handlers
                            manager._handlers.Remove(Me)
                        End SyncLock
                    End If

                    Return True
                Else
                    Return False
                End If
            End Function
        End Class

        Private MustInherit Class WeakEventHandlerFactory
            ''' <summary>
            ''' Cache of factories, keyed by sender type and then by event-args type; it is shared
            ''' by all managers and guarded by locking the dictionary itself.
            ''' </summary>
            Private Shared _instances As Dictionary(Of Type, Dictionary(Of Type, WeakEventHandlerFactory)) = New Dictionary(Of Type, Dictionary(Of Type, WeakEventHandlerFactory))()

            Public Shared Function GetInstance(eventSourceType As Type, eventArgsType As Type) As WeakEventHandlerFactory
                Dim factories As Dictionary(Of Type, WeakEventHandlerFactory) = Nothing
                Dim factory As WeakEventHandlerFactory = Nothing
                SyncLock _instances

                    If Not _instances.TryGetValue(eventSourceType, factories) Then
                        factories = New Dictionary(Of Type, WeakEventHandlerFactory)()
                        _instances(eventSourceType) = factories
                    End If

                    If Not factories.TryGetValue(eventArgsType, factory) Then
                        Try
                            ' Closes the generic factory definition over the two parameter types
                            ' and calls its parameterless constructor. If the type constraints
                            ' reject the arguments, factory stays Nothing.
                            factory = CType(GetType(TypedWeakEventHandlerFactory(Of Object, EventArgs)).GetGenericTypeDefinition().MakeGenericType(eventSourceType, eventArgsType).GetConstructor(New Type(-1) {}).Invoke(New Object(-1) {}), WeakEventHandlerFactory)
                        Catch
                        End Try

                        ' A failed construction is cached as Nothing too, so later lookups for
                        ' that pair return Nothing without retrying.
                        factories(eventArgsType) = factory
                    End If

                End SyncLock

                Return factory
            End Function

            Public MustOverride Function CreateWeakEventHandler(manager As WeakEventManager, target As Object, ei As EventInfo, [handler] As [Delegate]) As WeakEventHandler

            Private Class TypedWeakEventHandlerFactory(Of TEventSource, TEventArgs As EventArgs)
                Inherits WeakEventHandlerFactory

                Public Overrides Function CreateWeakEventHandler(manager As WeakEventManager, target As Object, ei As EventInfo, [handler] As [Delegate]) As WeakEventHandler
                    Return New TypedWeakEventHandler(Of TEventSource, TEventArgs)(manager, target, ei, [handler])
                End Function
            End Class
        End Class
    End Class
#End Region

#Region " WeakEventManager Class "

    ''' <summary>
    ''' Shared by every proxy of this manager and also used as the lock object for registration and
    ''' removal.
    ''' </summary>
    Private ReadOnly _handlers As HandlerCollection = New HandlerCollection()

    ''' <summary>
    ''' The proxy keeps itself alive only through the collection and the event subscription, so it
    ''' needs no result beyond success.
    ''' </summary>
    Public Function [AddHandler](Of TEventSource)(target As TEventSource, eventName As String, [handler] As [Delegate]) As Boolean
        Dim eventHandler = WeakEventHandler.CreateInstance(Me, target, eventName, [handler])
        Return eventHandler IsNot Nothing
    End Function

    Public Sub [RemoveHandler](target As Object, eventName As String, [handler] As [Delegate])

        ' Removes at most one matching subscription. Return leaves the loop and the SyncLock
        ' block, which releases the lock.
        SyncLock Me._handlers

            For Each weakHandler As WeakEventHandler In Me._handlers.GetWeakHandlers([handler], target, eventName)
                weakHandler.RemoveHandler(target)
                Return
            Next

        End SyncLock
    End Sub

#End Region
End Class

''' <summary>
''' Typed front end that constrains handlers to Action(Of TSender, TEventArgs), whose two parameters
''' make HandleEvent pass both sender and e.
''' </summary>
Public Class WeakEventManager(Of TSender, TEventArgs As EventArgs)
    Inherits WeakEventManager

    Public Function [AddHandler](Of TEventSource)(target As TEventSource, eventName As String, [handler] As Action(Of TSender, TEventArgs)) As Boolean
        Return MyBase.AddHandler(Of TEventSource)(target, eventName, [handler])
    End Function

    Public Sub [RemoveHandler](target As Object, eventName As String, [handler] As Action(Of TSender, TEventArgs))
        MyBase.RemoveHandler(target, eventName, [handler])
    End Sub

End Class

End Namespace
