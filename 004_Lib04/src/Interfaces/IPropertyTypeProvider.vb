' Reports a property type and the array of types the provider offers.
Namespace Interfaces

	Public Interface IPropertyTypeProvider
		ReadOnly Property PropertyType() As Type
		ReadOnly Property ProvidedTypes() As Type()
	End Interface

End Namespace
