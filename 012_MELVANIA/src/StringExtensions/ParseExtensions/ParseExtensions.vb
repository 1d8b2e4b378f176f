' Accepts "True"/"False" and, failing that, any Int32, where 0 is False and other numbers True;
' "2" gives True, and unparsable input returns False with result False.
Imports System.Runtime.CompilerServices
Imports MELVANIA.Diagnostics.Logging


Namespace StringExtensions.ParseExtensions
Public Module ParseExtensions

	<Extension()>
	Public Function TryParseToBoolean(input As String, ByRef result As Boolean) As Boolean
		If Boolean.TryParse(input, result) Then
			Return True
		Else
			Try
				Dim intResult As Int32

				If Int32.TryParse(input, intResult) Then
					result = Convert.ToBoolean(intResult)
					Return True
				End If
			Catch ex As Exception
				Logger.Log(ex, LogLevel.Error, Nothing)
			End Try

			Return False
		End If
	End Function
End Module
End Namespace
