' Builds a Uri through UriBuilder, which adds the http scheme to a bare host name; the overload
' also sets the port.
Imports System.Runtime.CompilerServices


Namespace StringExtensions.UriExtensions
Public Module UriExtensions

	<Extension>
	Public Function ToUri(value As String) As Uri
		Return (New UriBuilder(value)).Uri
	End Function
	<Extension>
	Public Function ToUri(value As String, port As Int32) As Uri
		Return (New UriBuilder(value) With {.Port = port}).Uri
	End Function
End Module
End Namespace
