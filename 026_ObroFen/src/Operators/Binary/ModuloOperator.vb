' Returns the late-bound remainder of x divided by y. For example, 7 and 3 give 1, and an integer
' y of 0 throws.
Namespace Operators.Binary
    Public Class ModuloOperator
        Inherits ObroFen.Operators.Binary.OperatorBase

        Public Sub New(x As Object, y As Object)
            MyBase.New(x, y)
        End Sub

        Protected Overrides Function Evaluate(x As Object, ParamArray yArr() As Object) As Object
            Return x Mod yArr(0)
        End Function
    End Class
End Namespace
