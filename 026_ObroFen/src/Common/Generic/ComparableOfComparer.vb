' Generic counterpart of ComparableComparer, providing IComparer(Of T) objects that order T
' through IComparable(Of T), ascending or reversed. Shared field initializers build each comparer
' once per T by using reflection to close the nested implementations over T. A field is Nothing
' when T does not implement IComparable(Of T).
Namespace Common.Generic
Public MustInherit Class ComparableOfComparer(Of T)
    Implements System.Collections.Generic.IComparer(Of T)

    Public MustOverride Function Compare(x As T, y As T) As Integer Implements System.Collections.Generic.IComparer(Of T).Compare


    Private Sub New()
    End Sub

    Public Shared ReadOnly BackwardsInstance As ComparableOfComparer(Of T) _
        = CreateInstance(GetType(BackwardComparableOfComparerImpl(Of Boolean)))
    Public Shared ReadOnly Instance As ComparableOfComparer(Of T) _
        = CreateInstance(GetType(ComparableOfComparerImpl(Of Boolean)))


    Private Shared Function CreateInstance(genericType As System.Type) As ComparableOfComparer(Of T)
        Try
            ' The nested implementation definitions take both the outer T and TInner, so both are
            ' set to T. A constraint failure throws inside the Try and yields Nothing.
            Return DirectCast(genericType.GetGenericTypeDefinition.MakeGenericType(GetType(T), GetType(T)).GetConstructor(New System.Type() {}).Invoke(New Object() {}), ComparableOfComparer(Of T))
        Catch
            Return Nothing
        End Try
    End Function


    Private Class BackwardComparableOfComparerImpl(Of TInner As IComparable(Of TInner))
        Inherits ComparableOfComparer(Of TInner)

        Public Overrides Function Compare(x As TInner, y As TInner) As Integer
            If x Is Nothing Then
                If y Is Nothing Then
                    Return 0
                Else
                    ' A positive CompareTo against Nothing, which IComparable(Of T)
                    ' implementations normally return, places Nothing last in the reversed order.
                    Return y.CompareTo(CType(Nothing, TInner))
                End If
            Else
                Return -(x.CompareTo(y))
            End If
        End Function
    End Class

    Private Class ComparableOfComparerImpl(Of TInner As IComparable(Of TInner))
        Inherits ComparableOfComparer(Of TInner)

        Public Overrides Function Compare(x As TInner, y As TInner) As Integer
            If x Is Nothing Then
                If y Is Nothing Then
                    Return 0
                Else
                    Return -(y.CompareTo(CType(Nothing, TInner)))
                End If
            Else
                Return x.CompareTo(y)
            End If
        End Function
    End Class

End Class
End Namespace
