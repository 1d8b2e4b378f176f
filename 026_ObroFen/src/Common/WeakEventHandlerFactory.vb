' Hands out one wrapper per event handler, keyed by the handler's target and method, so that the
' wrapper's HandleEvent, not the handler itself, is what gets attached to event sources. Each
' wrapper keeps the handler only through Generic.WeakReference. When that reads back as Nothing on
' the next event, the wrapper detaches from every source recorded with AddedTo, runs the removal
' actions registered on it and drops out of the factory's maps. RemoveHandler reaches only sources
' recorded through AddedTo after HandleEvent was subscribed.
Imports System.Collections.Generic
Imports System.Reflection
Imports ObroFen.Collections.Generic
Imports ObroFen.Data

Namespace Common

    Public Class WeakEventHandlerFactory

        Public Interface IWeakEventHandler
            Sub AddedTo(eventSource As Object, eventName As String)
            Sub [RemoveHandler](Optional removeFromFactory As Boolean = True)
        End Interface

        Public Interface IWeakEventHandler(Of TEventArgs As EventArgs)
            Inherits IWeakEventHandler
            Sub HandleEvent(sender As Object, e As TEventArgs)
            Sub AddRemoveHandlerAction(removeHandlerAction As Action(Of IWeakEventHandler(Of TEventArgs)))
        End Interface

        Private MustInherit Class WeakEventHandlerBase
            Implements IWeakEventHandler

            Protected MustOverride Function GetHandleEventInfo() As MethodInfo

            ''' <summary>
            ''' Shared cache from source type and event name to EventInfo; failed lookups are stored
            ''' as Nothing so they are not retried.
            ''' </summary>
            Private Shared _eventInfos As New Tree(Of Type, String, EventInfo)
            Private _factory As WeakEventHandlerFactory
            ''' <summary>
            ''' Each event records the sources it was added to, held through Generic.WeakReference.
            ''' </summary>
            Private _addedTos As New OneToManyDictionary(Of EventInfo, Generic.WeakReference(Of Object))

            Protected Sub New(factory As WeakEventHandlerFactory)
                _factory = factory
            End Sub

            Private Shared Function GetEventInfo(type As Type, eventName As String) As EventInfo
                Dim tree = _eventInfos(type)
                ' A cached Nothing is returned too, which is why ContainsLeaf is checked instead
                ' of the stored value.
                If tree.ContainsLeaf(eventName) Then
                    Return tree.Leaf(eventName)
                End If

                Dim result As EventInfo
                Try
                    result = If(eventName = "", Nothing, type.GetEvent(eventName))
                Catch ex As Exception
                    result = Nothing
                End Try
                If result IsNot Nothing Then
                    Dim invokeMethod = result.EventHandlerType.GetMethod("Invoke")
                    Dim parameters = If(invokeMethod Is Nothing, Nothing, invokeMethod.GetParameters)
                    ' Accepts only events whose delegate takes two parameters with an
                    ' EventArgs-compatible second one, matching the HandleEvent(sender, e) shape;
                    ' others are cached as Nothing.
                    If parameters Is Nothing OrElse parameters.Length <> 2 OrElse Not GetType(EventArgs).IsAssignableFrom(parameters(1).ParameterType) Then
                        result = Nothing
                    End If
                End If
                tree.Leaf(eventName) = result
                Return result
            End Function

            Public Sub AddedTo(eventSource As Object, eventName As String) Implements IWeakEventHandler.AddedTo
                ' An empty name, a null source or an unsuitable event is not recorded, so
                ' RemoveHandler will not detach from it.
                If eventSource IsNot Nothing AndAlso eventName <> "" Then
                    Dim eventInfo = GetEventInfo(eventSource.GetType, eventName)
                    If eventInfo IsNot Nothing Then
                        _addedTos.Add(eventInfo, New Generic.WeakReference(Of Object)(eventSource))
                    End If
                End If
            End Sub

            Overridable Sub [RemoveHandler](Optional removeFromFactory As Boolean = True) Implements IWeakEventHandler.RemoveHandler
                For Each addedTo As EventInfo In _addedTos.Keys
                    For Each addedTarget In _addedTos.Values(addedTo)
                        Dim target = addedTarget.Target
                        If target IsNot Nothing Then
                            Try
                                ' A new delegate over Me and HandleEvent compares equal to the one
                                ' subscribed, since delegate equality uses target and method;
                                ' failures are ignored so one bad source does not stop the rest.
                                addedTo.RemoveEventHandler(target, [Delegate].CreateDelegate(addedTo.EventHandlerType, Me, GetHandleEventInfo))
                            Catch
                            End Try
                        End If
                    Next
                Next
                ' Records are cleared even for sources whose removal failed or that are gone.
                _addedTos.Clear()
                ' GetKey on the peer dictionary finds the canonical delegate for this wrapper,
                ' which is then removed from both maps; the target's branch is dropped when its
                ' last method goes.
                If removeFromFactory Then
                    Try
                        Dim current = _factory._weakEventHandlers.GetKey(Me)
                        If current IsNot Nothing Then
                            Dim tree = _factory._keys(current.Target)
                            _factory._weakEventHandlers.RemoveKey(current)
                            tree.Leaves.Remove(current.Method)
                            If tree.Leaves.Count = 0 Then
                                _factory._keys.Branches.Remove(current.Target)
                            End If
                        End If
                    Catch
                    End Try
                End If
            End Sub

        End Class

        Private Class WeakEventHandler
            Inherits WeakEventHandlerBase
            Implements IWeakEventHandler(Of EventArgs)

            Private _handler As Generic.WeakReference(Of EventHandler)
            Private _removeHandlerActions As New List(Of Action(Of IWeakEventHandler(Of EventArgs)))
            ''' <summary>
            ''' Looked up once per class; RemoveHandler builds delegates from it to detach
            ''' HandleEvent.
            ''' </summary>
            Private Shared _handleEventInfo As MethodInfo = GetType(WeakEventHandler).GetMethod("HandleEvent", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase Or BindingFlags.InvokeMethod)

            Public Sub New(factory As WeakEventHandlerFactory, handler As EventHandler)
                MyBase.New(factory)
                _handler = handler
            End Sub

            Public Sub AddRemoveHandlerAction(removeHandlerAction As Action(Of IWeakEventHandler(Of EventArgs))) Implements IWeakEventHandler(Of EventArgs).AddRemoveHandlerAction
                _removeHandlerActions.Add(removeHandlerAction)
            End Sub

            Public Sub HandleEvent(sender As Object, e As EventArgs) Implements IWeakEventHandler(Of EventArgs).HandleEvent
                Dim handler As EventHandler = _handler
                ' A handler that no longer reads back means the subscriber is gone, so the wrapper
                ' unsubscribes itself instead of invoking.
                If handler Is Nothing Then
                    [RemoveHandler]()
                Else
                    handler.Invoke(sender, e)
                End If
            End Sub

            Protected Overrides Function GetHandleEventInfo() As MethodInfo
                Return _handleEventInfo
            End Function

            Public Overrides Sub [RemoveHandler](Optional removeFromFactory As Boolean = True)
                ' Removal actions run before the base detaches from recorded sources; each gets
                ' this wrapper, and an exception from one does not stop the others.
                For Each removeHandlerAction In _removeHandlerActions
                    Try
                        removeHandlerAction(Me)
                    Catch
                    End Try
                Next
                _removeHandlerActions.Clear()
                MyBase.RemoveHandler(removeFromFactory)
            End Sub

        End Class

        Private Class WeakEventHandler(Of TEventArgs As EventArgs)
            Inherits WeakEventHandlerBase
            Implements IWeakEventHandler(Of TEventArgs)

            Private _handler As Generic.WeakReference(Of EventHandler(Of TEventArgs))
            Private _removeHandlerActions As New List(Of Action(Of IWeakEventHandler(Of TEventArgs)))
            ''' <summary>
            ''' Shared fields exist per closed generic type, so each TEventArgs gets its own
            ''' HandleEvent lookup.
            ''' </summary>
            Private Shared _handleEventInfo As MethodInfo = GetType(WeakEventHandler(Of TEventArgs)).GetMethod("HandleEvent", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase Or BindingFlags.InvokeMethod)

            Public Sub New(factory As WeakEventHandlerFactory, handler As EventHandler(Of TEventArgs))
                MyBase.New(factory)
                _handler = handler
            End Sub

            Public Sub AddRemoveHandlerAction(removeHandlerAction As Action(Of IWeakEventHandler(Of TEventArgs))) Implements IWeakEventHandler(Of TEventArgs).AddRemoveHandlerAction
                _removeHandlerActions.Add(removeHandlerAction)
            End Sub

            Public Sub HandleEvent(sender As Object, e As TEventArgs) Implements IWeakEventHandler(Of TEventArgs).HandleEvent
                Dim handler As EventHandler(Of TEventArgs) = _handler
                If handler Is Nothing Then
                    [RemoveHandler]()
                Else
                    handler.Invoke(sender, e)
                End If
            End Sub

            Protected Overrides Function GetHandleEventInfo() As MethodInfo
                Return _handleEventInfo
            End Function

            Public Overrides Sub [RemoveHandler](Optional removeFromFactory As Boolean = True)
                For Each removeHandlerAction In _removeHandlerActions
                    Try
                        removeHandlerAction(Me)
                    Catch
                    End Try
                Next
                _removeHandlerActions.Clear()
                MyBase.RemoveHandler(removeFromFactory)
            End Sub

        End Class

        ''' <summary>
        ''' Maps a delegate's target, then its method, to the first delegate seen with that pair.
        ''' </summary>
        Private _keys As New Tree(Of Object, MethodInfo, [Delegate])
        ''' <summary>
        ''' Links each canonical delegate to its wrapper in both directions, so a wrapper can find
        ''' its own key when removing itself.
        ''' </summary>
        Private _weakEventHandlers As New PeerToPeerDictionary(Of [Delegate], IWeakEventHandler)

        ''' <summary>
        ''' Two separately built delegates for the same target and method, such as two AddressOf
        ''' obj.OnChanged expressions, are different objects but return the same stored delegate
        ''' here, so dictionary lookups by it match.
        ''' </summary>
        Private Function GetKey(delegate_ As [Delegate]) As [Delegate]
            Dim target = delegate_.Target
            Dim method = delegate_.Method
            Dim tree = _keys(target)
            If tree.ContainsLeaf(method) Then
                Return tree.Leaf(method)
            Else
                tree.Leaf(method) = delegate_
                Return delegate_
            End If
        End Function

        ''' <summary>
        ''' Repeated calls with equal handlers return the same wrapper; a Nothing handler returns
        ''' Nothing.
        ''' </summary>
        Public Function GetWeakEventHandler(handler As EventHandler) As IWeakEventHandler(Of EventArgs)
            If handler Is Nothing Then
                Return Nothing
            End If
            Dim key = GetKey(handler)
            If _weakEventHandlers.ContainsKey(key) Then
                Return _weakEventHandlers(key)
            Else
                Dim result = New WeakEventHandler(Me, handler)
                _weakEventHandlers.Add(key, result)
                Return result
            End If
        End Function

        ''' <summary>
        ''' Same lookup as the non-generic overload; the stored wrapper is returned as
        ''' IWeakEventHandler(Of TEventArgs).
        ''' </summary>
        Public Function GetWeakEventHandler(Of TEventArgs As EventArgs)(handler As EventHandler(Of TEventArgs)) As IWeakEventHandler(Of TEventArgs)
            If handler Is Nothing Then
                Return Nothing
            End If
            Dim key = GetKey(handler)
            If _weakEventHandlers.ContainsKey(key) Then
                Return _weakEventHandlers(key)
            Else
                Dim result = New WeakEventHandler(Of TEventArgs)(Me, handler)
                _weakEventHandlers.Add(key, result)
                Return result
            End If
        End Function

    End Class

End Namespace
