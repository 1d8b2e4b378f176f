' Describes a property through delegates instead of reflection. The getter serves GetValue, while
' the optional setter and reset delegates decide IsReadOnly and CanResetValue. Component and value
' are cast to the generic types before each delegate call, so a component of another type makes
' the cast throw.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Namespace ComponentModel.Generic
    Public Class PropertyDescriptor(Of TComponent, TProperty)
        Inherits PropertyDescriptor

        Private _fnGetValue As Func(Of TComponent, TProperty)
        Private _fnResetValue As Action(Of TComponent)
        Private _fnSetValue As Action(Of TComponent, TProperty)

        Public Sub New(name As String,
                       fnGetValue As Func(Of TComponent, TProperty),
                       Optional fnSetValue As Action(Of TComponent, TProperty) = Nothing,
                       Optional fnResetValue As Action(Of TComponent) = Nothing)
            ' An empty attribute array is passed, so the descriptor carries no metadata beyond its
            ' name.
            MyBase.New(name, New Attribute() {})
            _fnGetValue = fnGetValue
            _fnSetValue = fnSetValue
            _fnResetValue = fnResetValue
        End Sub

        Public Overrides Function CanResetValue(component As Object) As Boolean
            Return _fnResetValue IsNot Nothing
        End Function

        Public Overrides ReadOnly Property ComponentType As Type
            Get
                Return GetType(TComponent)
            End Get
        End Property

        Public Overrides Function GetValue(component As Object) As Object
            Return _fnGetValue.Invoke(CType(component, TComponent))
        End Function

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return _fnSetValue Is Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property PropertyType As Type
            Get
                Return GetType(TProperty)
            End Get
        End Property

        Public Overrides Sub ResetValue(component As Object)
            ' Without a reset delegate this does nothing, in line with CanResetValue returning
            ' False.
            If _fnResetValue IsNot Nothing Then _fnResetValue.Invoke(CType(component, TComponent))
        End Sub

        Public Overrides Sub SetValue(component As Object, value As Object)
            ' Without a setter the value is silently dropped; IsReadOnly reports this case as
            ' True.
            If _fnSetValue IsNot Nothing Then _fnSetValue.Invoke(CType(component, TComponent), CType(value, TProperty))
        End Sub

        Public Overrides Function ShouldSerializeValue(component As Object) As Boolean
            ' Always False, so serializers never treat the value as differing from a default.
            Return False
        End Function

    End Class

End Namespace
