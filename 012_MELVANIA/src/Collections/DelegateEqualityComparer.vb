' IEqualityComparer built from delegates; Equals passes both arguments, Nothing included, straight
' to equalsFunc.
Namespace Collections
Public Class DelegateEqualityComparer(Of T)
    Implements IEqualityComparer(Of T)


    Private ReadOnly _equalsFunc As Func(Of T, T, Boolean)
    Private ReadOnly _getHashCodeFunc As Func(Of T, Integer)


    Public Sub New(equalsFunc As Func(Of T, T, Boolean))

        ' ArgumentNullException if equalsFunc is Nothing; the hash delegate stays optional.
        Me._equalsFunc = ArgumentValidation.ThrowIfNull(equalsFunc, NameOf(equalsFunc))
    End Sub

    Public Sub New(equalsFunc As Func(Of T, T, Boolean), getHashCodeFunc As Func(Of T, Int32))
        Me.New(equalsFunc)

        Me._getHashCodeFunc = getHashCodeFunc
    End Sub


    Public Overloads Function Equals(x As T, y As T) As Boolean Implements IEqualityComparer(Of T).Equals

        Return Me._equalsFunc(x, y)
    End Function

    Public Function GetHashCode(obj As T) As Integer Implements IEqualityComparer(Of T).GetHashCode

        If obj Is Nothing Then Return 0

        ' Nothing hashes to 0 without calling a delegate; otherwise the given hash delegate is
        ' used, falling back to the object's own GetHashCode when none was supplied.
        Return If(Me._getHashCodeFunc?.Invoke(obj), obj.GetHashCode)
    End Function

End Class
End Namespace
