' Logical OR over a left operand and any number of right operands, each converted with CBool.
Imports ObroFen.Common

Namespace Operators.Logical
	Public Class OrOperator
		Inherits OperatorBase

		Public Sub New(ByVal x As Object, ByVal ParamArray yArr() As Object)
			MyBase.New(x, yArr)
		End Sub

		Protected Overrides Function Evaluate(ByVal x As Object, ByVal ParamArray yArr() As Object) As Boolean
			' Operands are resolved before this runs, so stopping early only skips later
			' conversions.
			If CBool(x) Then
				Return True
			Else
				For Each y In yArr
					If CBool(y) Then
						Return True
					End If
				Next

				Return False
			End If
		End Function
	End Class
End Namespace
