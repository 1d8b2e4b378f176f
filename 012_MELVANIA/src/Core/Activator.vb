Namespace Core
    ''' <summary>
    ''' Creates instances through constructors that take arguments, also non-public ones.
    ''' </summary>
    Public NotInheritable Class Activator

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Calls the constructor of T that takes an A and a B.
        ''' </summary>
        Public Shared Function CreateInstance(Of T, A, B)(argument1 As A, argument2 As B) As T
            Const flags = Global.System.Reflection.BindingFlags.Instance Or Global.System.Reflection.BindingFlags.Public Or Global.System.Reflection.BindingFlags.NonPublic
            Dim constructor = GetType(T).GetConstructor(flags, Nothing, {GetType(A), GetType(B)}, Nothing)
            If constructor Is Nothing Then
                Throw New MissingMethodException(GetType(T).FullName, ".ctor")
            End If
            Return DirectCast(constructor.Invoke({argument1, argument2}), T)
        End Function

    End Class
End Namespace
