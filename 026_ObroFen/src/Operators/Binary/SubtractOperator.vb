' Subtracts the second operand value from the first with late-bound subtraction; for example, 5
' and 3 give 2.
Namespace Operators.Binary
    Public Class SubtractOperator
        Inherits ObroFen.Operators.Binary.OperatorBase

        Public Sub New(x As Object, y As Object)
            MyBase.New(x, y)
        End Sub

        Protected Overrides Function Evaluate(x As Object, ParamArray yArr() As Object) As Object
            Return x - yArr(0)
        End Function
    End Class
End Namespace
