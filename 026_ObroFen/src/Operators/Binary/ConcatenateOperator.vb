' Joins both operand values with the & operator, converting each to its string form at run time.
Namespace Operators.Binary
    Public Class ConcatenateOperator
        Inherits ObroFen.Operators.Binary.OperatorBase

        Public Sub New(x As Object, y As Object)
            MyBase.New(x, y)
        End Sub

        Protected Overrides Function Evaluate(x As Object, ParamArray yArr() As Object) As Object
            Return x & yArr(0)
        End Function
    End Class
End Namespace
