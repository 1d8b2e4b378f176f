' Base for comparers that settle same-reference and Nothing cases themselves, so the subclass's
' CompareEquality only ever receives two distinct non-null values.
Imports System.Collections.Generic

Namespace Collections
''' <summary>
''' EqualityComparerBase
''' </summary>
Public MustInherit Class EqualityComparerBase(Of T As Class)
    Implements IEqualityComparer(Of T)

    Public Overloads Function Equals(x As T,
                                     y As T) As Boolean Implements IEqualityComparer(Of T).Equals
        If x Is y Then Return True
        If x Is Nothing OrElse y Is Nothing Then Return False

        Return CompareEquality(x, y)
    End Function

    ''' <summary>
    ''' Nothing hashes to 0, and anything else uses the object's own hash; subclasses whose
    ''' CompareEquality is looser than object equality override this.
    ''' </summary>
    Public Overridable Overloads Function GetHashCode(obj As T) As Integer Implements IEqualityComparer(Of T).GetHashCode
        If obj Is Nothing Then Return 0

        Return obj.GetHashCode()
    End Function

    Protected MustOverride Function CompareEquality(x As T,
                                                    y As T) As Boolean

End Class
End Namespace
