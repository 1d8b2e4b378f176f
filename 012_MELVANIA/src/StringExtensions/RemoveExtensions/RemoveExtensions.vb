' Removes each non-empty string in turn in a single non-rescanning pass, so removing {"ab"} from
' "aabb" leaves "ab".
Imports System.Runtime.CompilerServices
Imports System.Text


Namespace StringExtensions.RemoveExtensions
Public Module RemoveExtensions

	<Extension()>
	Public Function RemoveStrings(input As String, stringsToRemove As IEnumerable(Of String)) As String
		Dim result As New StringBuilder(input)

		For Each value As String In stringsToRemove
			If Not String.IsNullOrEmpty(value) Then
				result.Replace(value, String.Empty)
			End If
		Next value

		Return result.ToString()
	End Function
End Module
End Namespace
