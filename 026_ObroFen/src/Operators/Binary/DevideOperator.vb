Namespace Operators.Binary
    Public Class DevideOperator
        Inherits ObroFen.Operators.Binary.OperatorBase

        Public Sub New(x As Object, y As Object)
            MyBase.New(x, y)
        End Sub

        ''' <summary>
        ''' Only the first element of yArr is used as the divisor. Any extra values are ignored, and
        ''' an empty array throws IndexOutOfRangeException.
        ''' </summary>
        Protected Overrides Function Evaluate(x As Object, ParamArray yArr() As Object) As Object
            ' Integer operands give a floating-point result, for example 7 / 2 = 3.5.
            Return x / yArr(0)
        End Function
    End Class
End Namespace
