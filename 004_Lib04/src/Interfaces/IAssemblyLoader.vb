' Loads an assembly from a file and checks whether an object matches the current version.
Namespace Interfaces
	Public Interface IAssemblyLoader
		Function LoadFile(ByVal fileName As String) As Reflection.Assembly
		Function IsCompatibleToCurrentVersion(ByVal obj As Object) As Boolean
	End Interface
End Namespace
