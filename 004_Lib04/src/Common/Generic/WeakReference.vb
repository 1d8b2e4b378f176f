' Holds a target of type T weakly and, on request, lets callers share one wrapper per target over
' the event bus. GetOrCreateWeakReference dispatches a weakReferenceRequest that carries the
' target. Wrappers built with weakReferenceRequestSupport have registered Listen for that action
' under T's assembly-qualified name, and a wrapper whose target matches replies with itself. If
' none answers, a new wrapper is returned. Each instance also carries a property bag, locked for
' use across threads, read and written through Get and Set.
Imports Lib04.Common.CommonFunctions

Namespace Common.Generic
    Public Class WeakReference(Of T)

#Region "private constants"
        ''' <summary>
        ''' Fixed key under which the target travels in the request DataSet and the matching wrapper
        ''' travels in the reply.
        ''' </summary>
        Private Const csInstance As String = "b57a6518-9cbd-485f-b34a-050861b98993"
#End Region

#Region "private variables"
        ''' <summary>
        ''' Delegate to Listen, created once and held in a field, so the same delegate instance
        ''' lives as long as this wrapper.
        ''' </summary>
        Private ReadOnly _listenMethod As Func(Of Lib04.EventBus.EventArgs,
                                                   Enums.Enums.enumEventBusListenerResult)
        Private ReadOnly _properties As New Dictionary(Of String, Object)
        Private _ref As System.WeakReference
#End Region

#Region "constructors"
        Public Sub New()
            Me._listenMethod = AddressOf Listen
        End Sub

        Public Sub New(target As T)
            Me.New(target, False)
        End Sub

        Public Sub New(target As T, weakReferenceRequestSupport As Boolean)
            Me.New()
            Me.Target = target
            If weakReferenceRequestSupport Then
                ' Registers under the same action and type name that GetOrCreateWeakReference
                ' dispatches with, so this wrapper can be found for its target.
                Lib04.EventBus.WeakListener.CreateInstance(Me._listenMethod,
                                                           Enums.Enums.enumEventBusAction.weakReferenceRequest,
                                                           GetType(T).AssemblyQualifiedName)
            End If
        End Sub
#End Region

#Region "destructor"
#End Region

#Region "public properties"
        Public Shared Widening Operator CType(wr As WeakReference(Of T)) As T
            Return If(wr Is Nothing, Nothing, wr.Target)
        End Operator

        Public Shared Widening Operator CType(ref As T) As WeakReference(Of T)
            Return New WeakReference(Of T)(ref)
        End Operator

        Public Property [Target]() As T
            Get
                Dim current As T = If(Me._ref Is Nothing, Nothing, Me._ref.Target)
                ' A Windows Forms control that has been disposed counts as gone, even while the
                ' object is still reachable.
                If current Is Nothing OrElse
                   (TypeOf current Is System.Windows.Forms.Control AndAlso
                    DirectCast(DirectCast(current, Object), System.Windows.Forms.Control).IsDisposed) Then
                    Return Nothing
                End If
                Return current
            End Get
            Set(value As T)
                ' Each assignment replaces the underlying weak reference; after assigning Nothing,
                ' the getter returns Nothing.
                Me._ref = New System.WeakReference(value)
            End Set
        End Property

        Public Function [Get](ByVal [property] As String) As Object
            SyncLock Me._properties
                ' A missing key yields Nothing; a Nothing key makes the Dictionary throw
                ' ArgumentNullException.
                Return If(Me._properties.ContainsKey([property]), Me._properties([property]), Nothing)
            End SyncLock
        End Function

        Public Sub [Set](ByVal [property] As String, ByVal value As Object)
            SyncLock Me._properties
                If Me._properties.ContainsKey([property]) Then
                    Me._properties([property]) = value
                Else
                    Me._properties.Add([property], value)
                End If
            End SyncLock
        End Sub
#End Region

#Region "public methods"
        Public Shared Function GetOrCreateWeakReference(target As T) As WeakReference(Of T)
            ' A Nothing target skips the bus and returns an empty wrapper that is not registered
            ' as a listener.
            If target Is Nothing Then Return New WeakReference(Of T)()
            Dim ds As New DataSet
            ' The request is flagged synchronous and handled-supported, and the reply is read as
            ' soon as DispatchEvent returns.
            Dim e As New Lib04.EventBus.EventArgs(Enums.Enums.enumEventBusAction.weakReferenceRequest Or
                                                  Enums.Enums.enumEventBusAction.handledSupported Or
                                                  Enums.Enums.enumEventBusAction.synchronous,
                                                  GetType(T).AssemblyQualifiedName,
                                                  Nothing, Nothing, Nothing, ds)
            ds.ExtendedProperties.Add(csInstance, target)
            Lib04.EventBus.Backbone.Singleton.DispatchEvent(e, Enums.Enums.enumEventBusRunAt.intern)
            If e.Handled AndAlso e.Response IsNot Nothing AndAlso e.Response.ContainsKey(csInstance) Then
                ' The reply under csInstance must be a WeakReference(Of T); the returned wrapper
                ' is the same object that answered, so callers share it.
                Return CType(e.Response.Item(csInstance), WeakReference(Of T))
            Else
                ' This fallback is built without weakReferenceRequestSupport, so later requests
                ' for the same target will not find it.
                Return New WeakReference(Of T)(target)
            End If
        End Function
#End Region

#Region "private methods"
        Private Function Listen(e As Lib04.EventBus.EventArgs) As Enums.Enums.enumEventBusListenerResult
            Dim target = Me.Target
            ' Compared through CommonFunctions.Equals with Target as read now, so a wrapper whose
            ' target was collected or disposed compares with Nothing.
            If e.Request IsNot Nothing AndAlso
               e.Request.ExtendedProperties.ContainsKey(csInstance) AndAlso
               CommonFunctions.CommonFunctions.Equals(e.Request.ExtendedProperties.Item(csInstance), target) Then
                e.Reply(csInstance, Me, True)
                Return Enums.Enums.enumEventBusListenerResult.success
            End If
            Return Enums.Enums.enumEventBusListenerResult.dontCare
        End Function
#End Region
    End Class
End Namespace
