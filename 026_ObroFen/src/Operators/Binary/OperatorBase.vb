' Turns x and every y operand into values for one state object through their GetValue delegates,
' then passes those values to the subclass's Evaluate.
Imports System.Linq
Imports ObroFen.Common

Namespace Operators.Binary
    Public MustInherit Class OperatorBase
        Inherits ObroFen.Operators.OperatorBase

        Protected MustOverride Function Evaluate(x As Object, ParamArray yArr() As Object) As Object
        Protected Sub New(x As Object, ParamArray yArr() As Object)
            MyBase.New(x, yArr)
        End Sub

        Public Function Evaluate(state As Object) As Object
            Return Evaluate(_x.GetValue.Invoke(state), _yArr.Select(Function(y As EffectiveValue) y.GetValue.Invoke(state)).ToArray)
        End Function
    End Class
End Namespace
