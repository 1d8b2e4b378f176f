' Comparison operators for the logical expression tree, each resolving a left value and one right
' value and comparing them with Visual Basic's late-bound Object operators: greater,
' greater-or-equal, less, less-or-equal, not-equal, reference identity and Like. The Like operator
' first translates a string pattern from SQL-style wildcards into Like syntax through a shared
' regex and evaluator, and also offers shared helpers that test against one pattern or against any
' pattern in a set.
Imports System.Text.RegularExpressions
Imports ObroFen.Common

Namespace Operators.Logical
#Region " Abstract Class BinaryOperatorBase "
	Public Class GreaterOperator
		Inherits OperatorBase

		Public Sub New(x As Object, y As Object)
			MyBase.New(x, y)
		End Sub

		Protected Overrides Function Evaluate(x As Object, ParamArray yArr As Object()) As Boolean
			Return x > yArr(0)
		End Function
	End Class

	Public Class GreaterOrEqualOperator
		Inherits OperatorBase

		Public Sub New(x As Object, y As Object)
			MyBase.New(x, y)
		End Sub

		Protected Overrides Function Evaluate(x As Object, ParamArray yArr As Object()) As Boolean
			Return x >= yArr(0)
		End Function
	End Class

	Public Class IsOperator
		Inherits OperatorBase

		Public Sub New(x As Object, y As Object)
			MyBase.New(x, y)
		End Sub

		Protected Overrides Function Evaluate(x As Object, ParamArray yArr As Object()) As Boolean
			' Tests reference identity, not value equality.
			Return x Is yArr(0)
		End Function
	End Class

	Public Class LessOperator
		Inherits OperatorBase

		Public Sub New(x As Object, y As Object)
			MyBase.New(x, y)
		End Sub

		Protected Overrides Function Evaluate(x As Object, ParamArray yArr As Object()) As Boolean
			Return x < yArr(0)
		End Function
	End Class

	Public Class LessOrEqualOperator
		Inherits OperatorBase

		Public Sub New(x As Object, y As Object)
			MyBase.New(x, y)
		End Sub

		Protected Overrides Function Evaluate(x As Object, ParamArray yArr As Object()) As Boolean
			Return x <= yArr(0)
		End Function
	End Class

	Public Class LikeOperator
		Inherits OperatorBase

		''' <summary>
		''' Alternatives are tried left to right: a bracketed % or _ is a literal, a bare % matches
		''' many characters, a bare _ matches one, a bracketed [ or ] is matched but left alone, and
		''' any other Like special character is flagged for bracketing.
		''' </summary>
		Private Shared ReadOnly _regEx As New Regex("((?<Direct>\[[\%_]\])|(?<Multi>\%)|(?<Single>_)|\[[\[\]]\]|(?<SquaredBracketRequired>[\[\]\*\?#]))" _
				 , RegexOptions.Singleline _
				)

		Private Shared ReadOnly _evaluator As New MatchEvaluator(
			Function(match)
				Dim str As String
				Dim m As Group = match.Groups("Multi")
				Dim s As Group = match.Groups("Single")
				Dim d As Group = match.Groups("Direct")
				Dim r As Group = match.Groups("SquaredBracketRequired")

				' Example: the pattern a_b%[%]* becomes a?b*%[*], since _ maps to ?, % maps to *,
				' [%] becomes a literal %, and a bare * is wrapped as [*].
				If m IsNot Nothing AndAlso m.Success Then
					str = "*"
				ElseIf s IsNot Nothing AndAlso s.Success Then
					str = "?"
				ElseIf d IsNot Nothing AndAlso d.Success Then
					str = d.Value.Substring(1, 1)
				ElseIf r IsNot Nothing AndAlso r.Success Then
					str = "[" + match.Value + "]"
				Else
					' Reached only for the unnamed bracketed-bracket alternative, which passes
					' through unchanged.
					str = match.Value
				End If

				Return str
			End Function _
		)

		Public Sub New(x As Object, y As Object)
			MyBase.New(x, y)
		End Sub

		Protected Overrides Function Evaluate(x As Object, ParamArray yArr As Object()) As Boolean
			Dim yValue As Object
			' Non-string patterns are handed to Like as they are.
			If TypeOf yArr(0) Is String Then
				yValue = _regEx.Replace(yArr(0), _evaluator)
			Else
				yValue = yArr(0)
			End If

			Return x Like yValue
		End Function

		Friend Shared Overloads Function Evaluate(x As Object, y As Object) As Boolean
			If TypeOf y Is String Then
				y = _regEx.Replace(y, _evaluator)
			End If

			Return x Like y
		End Function

		''' <summary>
		''' Returns True on the first pattern that matches; an empty set yields False.
		''' </summary>
		Friend Shared Overloads Function Evaluate(x As Object, y As HashSet(Of Object)) As Boolean
			For Each oy In y
				If TypeOf oy Is String Then
					oy = _regEx.Replace(oy, _evaluator)
				End If

				If x Like oy Then
					Return True
				End If
			Next
			Return False
		End Function
	End Class

	Public Class NotEqualOperator
		Inherits OperatorBase

		Public Sub New(x As Object, y As Object)
			MyBase.New(x, y)
		End Sub

		Protected Overrides Function Evaluate(x As Object, ParamArray yArr As Object()) As Boolean
			Return x <> yArr(0)
		End Function
	End Class
#End Region
End Namespace
