' Converts the operand value to Boolean. A value CBool cannot convert, such as a non-numeric
' string, yields False instead of an exception.
Imports ObroFen.Operators

Namespace Operators.Logical
    Public Class CBoolOperator
        Inherits OperatorBase

        Public Sub New(x As Object)
            MyBase.New(x)
        End Sub

        Protected Overrides Function Evaluate(x As Object, ParamArray yArr() As Object) As Boolean
            Try
                Return CBool(x)
            Catch
                Return False
            End Try
        End Function

    End Class
End Namespace
