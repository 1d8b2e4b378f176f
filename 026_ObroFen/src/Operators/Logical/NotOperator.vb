' Logical negation of one resolved operand; CBool converts it first, so a numeric zero yields
' True.
Imports ObroFen.Common

Namespace Operators.Logical
	Public Class NotOperator
		Inherits OperatorBase

		Public Sub New(x As Object)
			MyBase.New(x)
		End Sub

		Protected Overrides Function Evaluate(x As Object, ParamArray yArr As Object()) As Boolean
			Return Not CBool(x)
		End Function
	End Class
End Namespace
