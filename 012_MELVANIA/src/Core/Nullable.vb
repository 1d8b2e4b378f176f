Namespace Core

    ''' <summary>
    ''' This class has the same name as System.Nullable, so System.Nullable(Of ) is fully qualified
    ''' below.
    ''' </summary>
    Public NotInheritable Class Nullable

        ' Not need to be create an Instance of this class
        Private Sub New()
        End Sub

        Public Shared Function IsNullable(value As Object) As Boolean
            If value Is Nothing Then Throw New ArgumentNullException(NameOf(value))
            Return IsNullable(value.GetType)
        End Function

        ''' <summary>
        ''' True only for constructed Nullable(Of T) types: Integer? gives True, while Integer and
        ''' String give False.
        ''' </summary>
        Public Shared Function IsNullable(nullableType As Type) As Boolean
            If nullableType Is Nothing Then Throw New ArgumentNullException(NameOf(nullableType))
            Return nullableType.IsGenericType AndAlso
                   nullableType.GetGenericTypeDefinition Is GetType(System.Nullable(Of ))
        End Function

        Public Shared Function GetNullableType(nullable As Object) As Type
            If nullable Is Nothing Then Throw New ArgumentNullException(NameOf(nullable))
            Return GetNullableType(nullable.GetType)
        End Function

        ''' <summary>
        ''' Returns the type of the first property named Value, so Integer? gives Integer. Any other
        ''' type with a Value property gives that property's type, and a type without one gives
        ''' Object.
        ''' </summary>
        Public Shared Function GetNullableType(nullableType As Type) As Type
            If nullableType Is Nothing Then Throw New ArgumentNullException(NameOf(nullableType))
            Dim pi As Reflection.PropertyInfo = nullableType.GetProperties(
                Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.GetProperty
            )?.FirstOrDefault(Function(x) x.Name = "Value")
            Return If(pi?.PropertyType, GetType(Object))
        End Function

    End Class

End Namespace
