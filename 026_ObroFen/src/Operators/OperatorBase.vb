' Root of every operator: stores the left operand and the right operands, each wrapped in an
' EffectiveValue, and exposes shared accessors that read another instance's operands, returning
' Nothing for a Nothing instance.
Imports ObroFen.Common

Namespace Operators
	Public MustInherit Class OperatorBase
		Protected _x As EffectiveValue
		Protected _yArr() As EffectiveValue

		Protected Sub New(ByVal x As Object, ByVal ParamArray yArr() As Object)
			_x = New EffectiveValue(x)
			' A Nothing array becomes empty, so _yArr is never Nothing.
			_yArr = (From y In If(yArr Is Nothing, {}, yArr) Select New EffectiveValue(y)).ToArray
		End Sub

		Protected Shared Function GetX(ByVal instance As OperatorBase) As EffectiveValue
			If instance Is Nothing Then
				Return Nothing
			End If

			Return instance._x
		End Function

		Protected Shared Function GetYArr(ByVal instance As OperatorBase) As EffectiveValue()
			If instance Is Nothing Then
				Return Nothing
			End If

			Return instance._yArr
		End Function
	End Class

End Namespace
