' Applies late-bound Or to both values: bitwise for integers, logical for Booleans, always
' evaluating both sides.
Namespace Operators.Binary
    Public Class OrOperator
        Inherits ObroFen.Operators.Binary.OperatorBase

        Public Sub New(x As Object, y As Object)
            MyBase.New(x, y)
        End Sub

        Protected Overrides Function Evaluate(x As Object, ParamArray yArr() As Object) As Object
            Return x Or yArr(0)
        End Function
    End Class
End Namespace
