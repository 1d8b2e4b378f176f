' True only when x and every y convert to True. It stops at the first False, and any failed
' conversion yields False instead of throwing.
Namespace Operators.Logical
    Public Class AndOperator
        Inherits OperatorBase

        Public Sub New(x As Object, ParamArray yArr() As Object)
            MyBase.New(x, yArr)
        End Sub

        Protected Overrides Function Evaluate(x As Object, ParamArray yArr() As Object) As Boolean
            Try
                If Not CBool(x) Then Return False
                For Each y As Object In yArr
                    If Not CBool(y) Then Return False
                Next
                Return True
            Catch
                Return False
            End Try
        End Function
    End Class
End Namespace
