' Compares both operand values with late-bound =, so 1 and 1.0 compare equal.
Namespace Operators.Logical
    Public Class EqualOperator
        Inherits OperatorBase

        Public Sub New(x As Object, y As Object)
            MyBase.New(x, y)
        End Sub

        Protected Overrides Function Evaluate(x As Object, ParamArray yArr() As Object) As Boolean
            Return x = yArr(0)
        End Function
    End Class
End Namespace
