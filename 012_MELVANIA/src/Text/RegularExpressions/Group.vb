' Reads regex group text only when the group succeeded. The Match overload checks the match and
' name, then delegates to the Group overload.
Imports System.Text.RegularExpressions


Namespace Text.RegularExpressions
Public NotInheritable Class [Group]

	Private Sub New()
		MyBase.New()
	End Sub


#Region "TryGetValue"
	''' <summary>
	''' Returns a value indicating whether the match has any value.
	''' </summary>
	Public Shared Function TryGetValue(match As Match, groupName As String, ByRef value As String) As Boolean
		If match Is Nothing OrElse String.IsNullOrEmpty(groupName) Then
			Return False
		End If

		Return TryGetValue(match.Groups(groupName), value)
	End Function
	Public Shared Function TryGetValue([group] As System.Text.RegularExpressions.Group, ByRef value As String) As Boolean
		' A null group yields Nothing, which If treats as False. An unknown group name gives a
		' group with Success False, and value is then left unchanged.
		If [group]?.Success Then
			value = [group].Value

			Return True
		Else
			Return False
		End If
	End Function
#End Region


	''' <summary>
	''' Returns Nothing rather than an empty string, so callers can tell an unmatched group from one
	''' that matched empty text.
	''' </summary>
	Friend Shared Function GetValueIfSucceeded(group As System.Text.RegularExpressions.Group) As String
		If group?.Success Then
			Return group.Value
		Else
			Return Nothing
		End If
	End Function
End Class
End Namespace
