' True when x lies within startAt and endAt, both inclusive, by late-bound comparison; 5 between 1
' and 5 is True.
Namespace Operators.Logical
    Public Class BetweenOperator
        Inherits ObroFen.Operators.Logical.OperatorBase

        Public Sub New(x As Object, startAt As Object, endAt As Object)
            MyBase.New(x, startAt, endAt)
        End Sub

        Protected Overrides Function Evaluate(x As Object, ParamArray yArr() As Object) As Boolean
            Return (x >= yArr(0)) AndAlso (x <= yArr(1))
        End Function
    End Class
End Namespace
