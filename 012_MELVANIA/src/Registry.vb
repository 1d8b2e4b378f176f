''' <summary>
''' Reads and writes Windows registry values addressed by one string of the form "root\path\name",
''' split at the last backslash into key path and value name. GetValue turns the stored value into a
''' string, with byte arrays mapped byte by byte.
''' </summary>
Public NotInheritable Class Registry

	Public Sub New()
		MyBase.New()
	End Sub

	Public Shared Function GetValue(key As String) As String
		Dim registryValue As String = String.Empty

		' "HKEY_CURRENT_USER\Software\App\Setting" splits into path
		' "HKEY_CURRENT_USER\Software\App\" and name "Setting"; a missing value yields Nothing and
		' an empty result.
		Dim regObject = Microsoft.Win32.Registry.GetValue(GetKeyPath(key), GetKeyName(key), Nothing)

		If regObject Is Nothing Then
			Return String.Empty
		End If

		' A byte array reports TypeCode.Object, so it is forced to Byte to reach the byte branch.
		Dim type As TypeCode = System.Type.GetTypeCode(regObject.GetType())
		If TypeOf regObject Is Byte() Then
			type = TypeCode.Byte
		End If

		Select Case type
			Case TypeCode.Byte, TypeCode.SByte
				Dim singleByte As Short = 0
				For regObjectBytePos As Integer = 0 To DirectCast(regObject, Byte()).Length - 1
					singleByte = DirectCast(regObject, Byte())(regObjectBytePos)
					' Bytes 33 to 254 become characters by code and all others become a space,
					' e.g. {72, 0, 105} gives "H i".
					Dim isDisplayable As Boolean = (singleByte > 32 AndAlso singleByte < 255)
					If isDisplayable = True Then
						registryValue &= Convert.ToChar(DirectCast(regObject, Byte())(regObjectBytePos))
					Else
						registryValue &= System.Text.Encoding.UTF8.GetString(System.Text.Encoding.UTF8.GetBytes(" "))
					End If
				Next
			' Any other type, such as a multi-string array (TypeCode.Object), matches no case and
			' yields an empty string.
			Case TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.UInt16, TypeCode.UInt32, TypeCode.UInt64, TypeCode.String, TypeCode.Single
				registryValue = regObject.ToString()
		End Select

		If registryValue Is Nothing Then
			registryValue = String.Empty
		End If

		Return registryValue
	End Function

	Public Shared Function GetValueAsBytes(key As String) As Byte()
		' Returns Nothing when the value is missing; a non-byte value makes DirectCast throw
		' InvalidCastException.
		Return DirectCast(Microsoft.Win32.Registry.GetValue(GetKeyPath(key), GetKeyName(key), Nothing), Byte())
	End Function

	Public Shared Sub SetValue(key As String, value As String)
		Microsoft.Win32.Registry.SetValue(GetKeyPath(key), GetKeyName(key), value)
	End Sub

	Private Shared Function GetKeyPath(key As String) As String
		Dim result As String = String.Empty

		' A key without a backslash gives an empty path; otherwise the path keeps a trailing
		' backslash.
		Dim splitted As String() = key.Split("\"c)
		If splitted IsNot Nothing Then
			For i As Integer = 0 To splitted.Length - 2
				result = result & splitted(i) & "\"c
			Next
		End If

		Return result
	End Function

	Private Shared Function GetKeyName(key As String) As String
		Dim result As String = String.Empty

		Dim splitted As String() = key.Split("\"c)
		If splitted IsNot Nothing Then
			' A key ending in a backslash gives an empty name, which addresses the key's default
			' value.
			result = splitted(splitted.Length - 1)
		End If

		Return result
	End Function
End Class
