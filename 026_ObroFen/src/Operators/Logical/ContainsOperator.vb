' Tests whether x equals the single y operand or, when y is a HashSet, is a member of it. Any
' other number of y operands gives False.
Imports System.Collections.Generic
Imports ObroFen.Operators

Namespace Operators.Logical
    Public Class ContainsOperator
        Inherits OperatorBase

        Public Sub New(x As Object, ParamArray yArr() As Object)
            MyBase.New(x, Transform(yArr))
        End Sub

        ''' <summary>
        ''' A CBoolOperator as the first y is swapped for its inner operand's value getter, so the
        ''' raw value is compared.
        ''' </summary>
        Private Shared Function Transform(yArr() As Object) As Object()
            If TypeOf yArr(0) Is CBoolOperator Then
                Return {ObroFen.Operators.OperatorBase.GetX(DirectCast(yArr(0), ObroFen.Operators.OperatorBase))?.GetValue}
            Else
                Return yArr
            End If
        End Function

        ''' <summary>
        ''' Two Nothing values count as equal. With one Nothing, the Equals method of the other
        ''' value decides.
        ''' </summary>
        Private Shared Shadows Function Equals(x As Object, y As Object) As Boolean
            Return If(x Is Nothing _
                    , If(y Is Nothing _
                       , True _
                       , y.Equals(x) _
                        ) _
                    , x.Equals(y)
                    )

        End Function

        Protected Overrides Function Evaluate(x As Object, ParamArray yArr() As Object) As Boolean
            If yArr IsNot Nothing AndAlso yArr.Length = 1 Then
                If TypeOf yArr(0) Is HashSet(Of Object) Then
                    Return DirectCast(yArr(0), HashSet(Of Object)).Contains(x)
                Else
                    Return Equals(x, yArr(0))
                End If
            End If
            Return False
        End Function
    End Class
End Namespace
