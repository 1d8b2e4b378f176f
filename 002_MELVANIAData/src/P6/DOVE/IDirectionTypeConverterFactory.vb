' Creates instances of IDirectionTypeConverter.
Namespace P6.DOVE
  Public Interface IDirectionTypeConverterFactory
    Function Create() As IDirectionTypeConverter
  End Interface
End Namespace
