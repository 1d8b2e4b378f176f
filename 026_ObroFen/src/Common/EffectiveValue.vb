' Turns any value into a Func(Of Object, Object), chosen once in the constructor: a ModelProperty
' is read on each call, a delegate or an operator's Evaluate is called with the state, and
' anything else comes back unchanged.
Imports ObroFen.Data
Imports ObroFen.Operators

Namespace Common
    Public Class EffectiveValue
        Public ReadOnly GetValue As Func(Of Object, Object)

        Public Sub New(value As Object)
            If TypeOf value Is ModelProperty Then
                ' Reads Current at call time, so later changes to the property show up; the state
                ' argument is ignored.
                GetValue = Function(state) CType(value, ModelProperty).Current
            ElseIf TypeOf value Is Func(Of Object, Object) Then
                GetValue = CType(value, Func(Of Object, Object))
            ElseIf TypeOf value Is Logical.OperatorBase Then
                Dim c_operator As Logical.OperatorBase = value
                GetValue = AddressOf c_operator.Evaluate
            ElseIf TypeOf value Is Binary.OperatorBase Then
                GetValue = AddressOf CType(value, Binary.OperatorBase).Evaluate
            Else
                GetValue = Function(state) value
            End If
        End Sub
    End Class

End Namespace
