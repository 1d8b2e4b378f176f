' Subscribes to an event found by reflection on a source object and forwards each raise to a
' handler held only weakly, so the subscription does not keep that handler alive. The proxy's
' private EventHandler method is turned into a delegate of the event's handler type and attached
' to the source. On each raise it looks up the sink and, once the sink has been collected,
' detaches itself instead of forwarding. AddHandler and RemoveHandler can be called later to
' reconnect or disconnect.
Namespace Common.Generic
    Public Class WeakEventHandlerProxy(Of TEventArgs As Global.System.EventArgs)
        Inherits Lib04.Common.WeakEventHandlerProxy

#Region "private variables"
        Private ReadOnly _ei As System.Reflection.EventInfo
        Private ReadOnly _eventSource As Object
        ''' <summary>
        ''' Only the delegate instance is held weakly, so forwarding lasts only as long as something
        ''' else keeps that delegate reachable.
        ''' </summary>
        Private ReadOnly _eventSink As WeakReference(Of EventHandler(Of TEventArgs))
        Private ReadOnly _eventHandlerMethod As [Delegate]
        Private _connected As Boolean = False
#End Region

#Region "constructor"
        Public Sub New(ei As System.Reflection.EventInfo,
                       eventSource As Object,
                       eventSink As EventHandler(Of TEventArgs),
                       Optional [addHandler] As Boolean = True)

            ' Without an EventInfo every field stays Nothing, and AddHandler and RemoveHandler do
            ' nothing.
            If ei Is Nothing Then
                Return
            End If
            Me._ei = ei
            Me._eventSource = eventSource
            Me._eventSink = New WeakReference(Of EventHandler(Of TEventArgs))(eventSink)
            Me._eventHandlerMethod = CreateEventDelegate(ei)
            If [addHandler] Then
                Me.AddHandler()
            End If
        End Sub

#End Region

#Region "private methods"
        Private Sub EventHandler(sender As Object, e As TEventArgs)
            Dim target As EventHandler(Of TEventArgs) = Nothing
            If Me._eventSink IsNot Nothing Then
                target = Me._eventSink.Target
            End If
            ' The current event is not forwarded once the sink is gone; detaching stops the source
            ' from calling the proxy again.
            If target Is Nothing Then
                Me.RemoveHandler()
            Else
                target.Invoke(sender, e)
            End If
        End Sub

        Private Function CreateEventDelegate(ei As System.Reflection.EventInfo) As [Delegate]
            ' A Static local in an instance method is kept per object, so this reflection lookup
            ' runs once per proxy.
            Static method As System.Reflection.MethodInfo = GetType(WeakEventHandlerProxy(Of TEventArgs)).GetMethod("EventHandler",
                                                                                                                    System.Reflection.BindingFlags.IgnoreCase Or
                                                                                                                    System.Reflection.BindingFlags.Instance Or
                                                                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                                                                    System.Reflection.BindingFlags.InvokeMethod)
            If ei IsNot Nothing Then
                Dim invoke As System.Reflection.MethodInfo = ei.EventHandlerType.GetMethod("Invoke")
                Dim parameters As System.Reflection.ParameterInfo() = Nothing
                If invoke IsNot Nothing Then
                    parameters = invoke.GetParameters()
                End If
                ' Only handler types shaped like (sender, EventArgs-derived e) are bound, and the
                ' rest yield Nothing; the event's argument type must also be assignable to
                ' TEventArgs, or CreateDelegate fails to bind.
                If parameters IsNot Nothing AndAlso
                   parameters.Length = 2 AndAlso
                   GetType(EventArgs).IsAssignableFrom(parameters(1).ParameterType) Then
                    Return [Delegate].CreateDelegate(ei.EventHandlerType, Me, method)
                End If
            End If
            Return Nothing
        End Function
#End Region

#Region "public methods"
        Public Overrides Sub [AddHandler]()
            If Me._ei IsNot Nothing Then
                ' Detaching first keeps repeated calls from attaching the same delegate twice.
                Me.RemoveHandler()
                Me._ei.AddEventHandler(Me._eventSource, Me._eventHandlerMethod)
                Me._connected = True
            End If
        End Sub

        Public Overrides Sub [RemoveHandler]()
            ' _connected keeps removal from touching the source when nothing is attached, so
            ' repeated calls are harmless.
            If Me._ei IsNot Nothing AndAlso Me._connected Then
                Me._connected = False
                Me._ei.RemoveEventHandler(Me._eventSource, Me._eventHandlerMethod)
            End If
        End Sub

#End Region
    End Class
End Namespace
