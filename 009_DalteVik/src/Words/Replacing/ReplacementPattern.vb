Imports System.Text.RegularExpressions

Namespace Words.Replacing
	''' <summary>
	''' The pattern a replacement searches for: plain text or a regular expression.
	''' </summary>
	Friend NotInheritable Class ReplacementPattern
		Friend Sub New(pattern As String)
			Me.Text = pattern
		End Sub
		Friend Sub New(pattern As Regex)
			Me.Regex = pattern
		End Sub

		Friend ReadOnly Property Text As String
		Friend ReadOnly Property Regex As Regex
	End Class
End Namespace
