' Reflection helpers for Nullable(Of T): they detect a nullable type and find the type it wraps,
' and the Type overloads are also extension methods.
Namespace Core

    Public Module Nullable

        Public Function IsNullable(value As Object) As Boolean
            If value Is Nothing Then Throw New ArgumentNullException(NameOf(value))
            Return IsNullable(value.GetType)
        End Function

        <Runtime.CompilerServices.Extension>
        Public Function IsNullable(nullableType As Type) As Boolean
            If nullableType Is Nothing Then Throw New ArgumentNullException(NameOf(nullableType))
            ' True only for Nullable(Of X): GetType(Integer?) gives True and GetType(Integer)
            ' gives False, and the open definition Nullable(Of ) also matches.
            Return nullableType.IsGenericType AndAlso
                   nullableType.GetGenericTypeDefinition Is GetType(System.Nullable(Of ))
        End Function

        Public Function GetNullableType(nullable As Object) As Type
            If nullable Is Nothing Then Throw New ArgumentNullException(NameOf(nullable))
            Return GetNullableType(nullable.GetType)
        End Function

        <Runtime.CompilerServices.Extension>
        Public Function GetNullableType(nullableType As Type) As Type
            If nullableType Is Nothing Then Throw New ArgumentNullException(NameOf(nullableType))
            ' Takes the type of any property named Value, so Integer? gives Integer, and any other
            ' type with a Value property yields that property's type. Without one the result is
            ' Object.
            Dim pi As Global.System.Reflection.PropertyInfo = nullableType.GetProperties(
                Global.System.Reflection.BindingFlags.Instance Or Global.System.Reflection.BindingFlags.Public Or Global.System.Reflection.BindingFlags.NonPublic Or Global.System.Reflection.BindingFlags.GetProperty
            )?.FirstOrDefault(Function(x) x.Name = "Value")
            Return If(pi?.PropertyType, GetType(Object))
        End Function

    End Module

End Namespace
