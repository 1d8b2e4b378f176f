' Returns the tail from startIndex, or the default when startIndex exceeds the length: "abc" with
' 3 gives "", with 4 the default; a negative index throws.
Imports System.Runtime.CompilerServices


Namespace StringExtensions.SubstringExtensions
Public Module SubstringExtensions

	<Extension>
	Public Function SubstringOrDefault(input As String, startIndex As Int32) As String
		Return SubstringOrDefault(input, startIndex, String.Empty)
	End Function
	<Extension>
	Public Function SubstringOrDefault(input As String, startIndex As Int32, defaultString As String) As String
		If startIndex > input.Length Then
			Return defaultString
		End If

		Return input.Substring(startIndex)
	End Function
End Module
End Namespace
