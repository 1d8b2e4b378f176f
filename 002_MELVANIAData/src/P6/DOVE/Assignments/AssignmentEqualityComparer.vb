' Compares assignments with Assignment's own Equals and hashes them on Context followed by Id. Two
' nulls are equal, and a null first argument never equals a non-null second.
Namespace P6.DOVE.Assignments
Public Class AssignmentEqualityComparer
    Implements IEqualityComparer(Of Assignment)

    Public Overloads Function Equals(x As Assignment, y As Assignment) As Boolean Implements IEqualityComparer(Of Assignment).Equals
        If x Is Nothing AndAlso y Is Nothing Then
            Return True
        Else
            Return If(x?.Equals(y), False)
        End If
    End Function

    Public Overloads Function GetHashCode(obj As Assignment) As Integer Implements IEqualityComparer(Of Assignment).GetHashCode
        If obj Is Nothing Then
            Return 0
        Else
            ' The parts are joined with no separator, so Context "AB" with Id "C" hashes like "A"
            ' with "BC"; only Equals settles equality.
            Return $"{obj.Context}{obj.Id}".GetHashCode()
        End If
    End Function

End Class
End Namespace
