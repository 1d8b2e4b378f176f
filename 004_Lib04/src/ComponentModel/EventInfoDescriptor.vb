Imports System.ComponentModel
Imports System.Reflection
Imports Lib04.Common.TypeCast

Namespace ComponentModel

    ''' <summary>
    ''' EventDescriptor over a reflected event. Its attributes include inherited ones.
    ''' </summary>
    Public Class EventInfoDescriptor
        Inherits EventDescriptor

        ''' <summary>
        ''' Wraps a reflected event as a component-model event descriptor, so designers and property
        ''' grids can list the event and attach or detach handlers through the descriptor's
        ''' overrides. Each constructor fixes the name, attributes and component type once and
        ''' stores the EventInfo. The event type and multicast flag are read from that EventInfo on
        ''' each access. Adding and removing share one rule: when a declaring instance was given, it
        ''' is the target; otherwise the component argument is.
        ''' </summary>
        Public Sub New(ByVal ei As EventInfo)
            MyBase.New(ei.Name, CType(TypeCast.AType(ei.GetCustomAttributes(True), GetType(Attribute)), Attribute()))
            _ei = ei
            _componentType = ei.DeclaringType
        End Sub

        ''' <summary>
        ''' Same as the single-argument constructor, except the descriptor takes the given name, so
        ''' an event can be exposed under a name other than its reflected one.
        ''' </summary>
        Public Sub New(ByVal ei As EventInfo, name As String)
            MyBase.New(name, CType(TypeCast.AType(ei.GetCustomAttributes(True), GetType(Attribute)), Attribute()))
            _ei = ei
            _componentType = ei.DeclaringType
        End Sub

        ''' <summary>
        ''' With a declaring instance, handlers attach to that object instead of the component
        ''' passed in. ComponentType is then the given type rather than the event's declaring type.
        ''' </summary>
        Public Sub New(ByVal ei As EventInfo, name As String, componentType As System.Type, declaringInstance As Object)
            MyBase.New(name, CType(TypeCast.AType(ei.GetCustomAttributes(True), GetType(Attribute)), Attribute()))
            _ei = ei
            _componentType = componentType
            _declaringInstance = declaringInstance
        End Sub

        Public Overrides Sub AddEventHandler(ByVal component As Object, ByVal value As System.Delegate)
            ' IIf picks the target. A descriptor built with a declaring instance ignores the
            ' component argument, so whatever object is passed, the handler attaches to that
            ' instance.
            _ei.AddEventHandler(IIf(_declaringInstance Is Nothing, component, _declaringInstance), value)
        End Sub

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _componentType
            End Get
        End Property

        Public Overrides ReadOnly Property EventType() As System.Type
            Get
                Return _ei.EventHandlerType
            End Get
        End Property

        Public Overrides ReadOnly Property IsMulticast() As Boolean
            Get
                Return _ei.IsMulticast
            End Get
        End Property

        Public Overrides Sub RemoveEventHandler(ByVal component As Object, ByVal value As System.Delegate)
            ' Uses the same target choice as AddEventHandler, so a handler is removed from the
            ' object it was attached to.
            _ei.RemoveEventHandler(IIf(_declaringInstance Is Nothing, component, _declaringInstance), value)
        End Sub

        Private _ei As EventInfo
        ''' <summary>
        ''' Stays Nothing unless the four-argument constructor set it. Nothing means handlers go to
        ''' the component passed in.
        ''' </summary>
        Private _declaringInstance As Object
        Private _componentType As System.Type

    End Class


End Namespace
