' Gives a type converter the object's type and an instance descriptor for design-time
' serialization.
Namespace Interfaces
	Public Interface IConverterSupport

		Function [GetType]() As Type
		Function GetInstanceDescriptor() As System.ComponentModel.Design.Serialization.InstanceDescriptor

	End Interface
End Namespace
