' Adds both operand values with late-bound Visual Basic addition, so numbers sum and two strings
' join.
Namespace Operators.Binary
    Public Class AddOperator
        Inherits ObroFen.Operators.Binary.OperatorBase

        Public Sub New(x As Object, y As Object)
            MyBase.New(x, y)
        End Sub

        Protected Overrides Function Evaluate(x As Object, ParamArray yArr() As Object) As Object
            Return x + yArr(0)
        End Function
    End Class
End Namespace
