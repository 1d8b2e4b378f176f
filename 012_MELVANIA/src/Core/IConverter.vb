' Declares a parameterless conversion contract whose result type is its generic parameter.
Namespace Core
    Public Interface IConverter(Of ConvertedType)
        Function Convert() As ConvertedType
    End Interface
End Namespace
