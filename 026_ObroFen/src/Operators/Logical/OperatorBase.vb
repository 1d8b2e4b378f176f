' Base of the logical operators: Evaluate(state) resolves the left operand and every right operand
' against the same state, then hands the values to the subclass's Boolean Evaluate overload.
Imports ObroFen.Common

Namespace Operators.Logical
#Region " Abstract Class LogicalOperatorBase "
	Public MustInherit Class OperatorBase
		Inherits ObroFen.Operators.OperatorBase

		Protected MustOverride Function Evaluate(ByVal x As Object, ByVal ParamArray yArr() As Object) As Boolean

		Protected Sub New(ByVal x As Object, ByVal ParamArray yArr() As Object)
			MyBase.New(x, yArr)
		End Sub

		Public Function Evaluate(ByVal state As Object) As Boolean
			Return Evaluate(_x.GetValue(state), (From y In _yArr Select y.GetValue(state)).ToArray)
		End Function
	End Class
#End Region
End Namespace
