' Supplies non-generic IComparer objects that order values through their own IComparable
' implementation, either ascending or reversed. For each T, the nested gn(Of T) builds both
' comparers once in its shared constructor by using reflection to close its implementation classes
' over T, and the Of T accessors only read those fields. When T does not implement IComparable,
' construction fails and the fields stay Nothing, which is why the accessors are prefixed Try.
Namespace Common.Generic
Public MustInherit Class ComparableComparer
    Implements System.Collections.IComparer

    Public MustOverride Function Compare(x As Object, y As Object) As Integer _
        Implements System.Collections.IComparer.Compare

    ''' <summary>
    ''' Private, so only the nested classes can derive from this type.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared Function TryGetBackwardsComparableComparer(Of T)() As ComparableComparer
        Return gn(Of T).BackwardsInstance
    End Function
    Public Shared Function TryGetBackwardsComparableComparer(type As System.Type) As ComparableComparer
        Return CommonFunctions.TryGetBackwardsComparableComparer(type)
    End Function

    Public Shared Function TryGetComparableComparer(Of T)() As ComparableComparer
        Return gn(Of T).Instance
    End Function
    Public Shared Function TryGetComparableComparer(type As System.Type) As ComparableComparer
        Return CommonFunctions.TryGetComparableComparer(type)
    End Function


    Private MustInherit Class gn(Of T)
        Inherits ComparableComparer

        Public Shared ReadOnly BackwardsInstance As ComparableComparer
        Public Shared ReadOnly Instance As ComparableComparer

        Protected MustOverride Function CompareCore(x As T, y As T) As Integer

        Private Sub New()
        End Sub

        ''' <summary>
        ''' CType turns a Nothing argument into T's default, such as 0 for Integer, so for value
        ''' types the Nothing branches below never run.
        ''' </summary>
        Public Overrides Function Compare(x As Object, y As Object) As Integer
            Return CompareCore(CType(x, T), CType(y, T))
        End Function

        Private Shared Function CreateInstance(genericType As System.Type) As ComparableComparer
            Try
                ' The implementation classes are nested in gn(Of T), so their definitions take two
                ' type arguments, the outer T and TInner, and both become T here. MakeGenericType
                ' throws when T breaks the IComparable constraint, and the Catch turns that into
                ' Nothing.
                Return DirectCast(genericType.GetGenericTypeDefinition.MakeGenericType(GetType(T), GetType(T)).GetConstructor(New System.Type() {}).Invoke(New Object() {}), ComparableComparer)
            Catch
                Return Nothing
            End Try
        End Function

        Shared Sub New()
            BackwardsInstance = CreateInstance(GetType(BackwardComparableComparerImpl(Of Boolean)))
            Instance = CreateInstance(GetType(ComparableComparerImpl(Of Boolean)))
        End Sub

        Private Class BackwardComparableComparerImpl(Of TInner As System.IComparable)
            Inherits gn(Of TInner)

            Protected Overrides Function CompareCore(x As TInner, y As TInner) As Integer
                If x Is Nothing Then
                    If y Is Nothing Then
                        Return 0
                    Else
                        ' An IComparable normally reports any instance as greater than Nothing, so
                        ' this positive result puts Nothing after y in the reversed order.
                        Return y.CompareTo(Nothing)
                    End If
                Else
                    ' Negating reverses the order: for Integer, Compare(3, 5) gets a negative
                    ' 3.CompareTo(5) and returns a positive value, so 5 sorts first.
                    Return -(x.CompareTo(y))
                End If
            End Function
        End Class

        Private Class ComparableComparerImpl(Of TInner As System.IComparable)
            Inherits gn(Of TInner)

            Protected Overrides Function CompareCore(x As TInner, y As TInner) As Integer
                If x Is Nothing Then
                    If y Is Nothing Then
                        Return 0
                    Else
                        ' Negated so that Nothing sorts before every non-Nothing value.
                        Return -(y.CompareTo(Nothing))
                    End If
                Else
                    Return x.CompareTo(y)
                End If
            End Function
        End Class
    End Class
End Class
End Namespace
