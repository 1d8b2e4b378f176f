' Untyped key/value pair that reports its key and value types; only Value can be set.
Namespace Interfaces
	Public Interface IKeyValuePair
		Inherits IConverterSupport

		Function GetKeyType() As Type
		Function GetValueType() As Type

		ReadOnly Property Key() As Object
		Property Value() As Object

	End Interface
End Namespace
