' Passes x and a single y operand to LikeOperator, using its set overload when y is a HashSet. Any
' other number of y operands gives False.
Imports System.Collections.Generic
Imports ObroFen.Operators

Namespace Operators.Logical
    Public Class AnyOperator
        Inherits OperatorBase

        Public Sub New(x As Object, ParamArray yArr() As Object)
            MyBase.New(x, Transform(yArr))
        End Sub

        ''' <summary>
        ''' A CBoolOperator given as the first y is replaced by the value getter of its own operand,
        ''' so the raw value is matched instead of its Boolean conversion.
        ''' </summary>
        Private Shared Function Transform(yArr() As Object) As Object()
            If TypeOf yArr(0) Is CBoolOperator Then
                Return {ObroFen.Operators.OperatorBase.GetX(DirectCast(yArr(0), ObroFen.Operators.OperatorBase))?.GetValue}
            Else
                Return yArr
            End If
        End Function

        Protected Overrides Function Evaluate(x As Object, ParamArray yArr() As Object) As Boolean
            If yArr IsNot Nothing AndAlso yArr.Length = 1 Then
                If TypeOf yArr(0) Is HashSet(Of Object) Then
                    Return LikeOperator.Evaluate(x, DirectCast(yArr(0), HashSet(Of Object)))
                Else
                    Return LikeOperator.Evaluate(x, yArr(0))
                End If
            End If
            Return False
        End Function

    End Class
End Namespace
