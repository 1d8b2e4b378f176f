' Treats two assignments as equal when their Context strings match ordinally, ignoring case, so
' sets and lookups group assignments by context alone. Two nulls compare equal.
Namespace P6.DOVE.Assignments
Public Class AssignmentContextEqualityComparer
    Implements IEqualityComparer(Of Assignment)

    Public Overloads Function Equals(x As Assignment, y As Assignment) As Boolean Implements IEqualityComparer(Of Assignment).Equals
        Return String.Equals(x?.Context, y?.Context, StringComparison.OrdinalIgnoreCase)
    End Function

    Public Overloads Function GetHashCode(obj As Assignment) As Integer Implements IEqualityComparer(Of Assignment).GetHashCode
        ' Uses the same ordinal ignore-case rule as Equals, so contexts that Equals accepts hash
        ' alike.
        Return If(obj?.Context Is Nothing, 0, StringComparer.OrdinalIgnoreCase.GetHashCode(obj.Context))
    End Function

End Class
End Namespace
