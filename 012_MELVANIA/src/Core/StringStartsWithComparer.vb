' Treats strings as equal when y begins with x, one-directionally: Equals("ab", "abc") is True,
' Equals("abc", "ab") False; two null or empty strings are equal.
Namespace Core
Public Class StringStartsWithComparer
    Implements IEqualityComparer(Of String)

    Protected StringComparison As StringComparison


    Public Sub New()
        Me.New(System.StringComparison.CurrentCulture)
    End Sub

    Public Sub New(comparison As StringComparison)
        Me.StringComparison = comparison
    End Sub

    Public Overloads Function Equals(x As String, y As String) As Boolean Implements IEqualityComparer(Of String).Equals
        If String.IsNullOrEmpty(x) AndAlso String.IsNullOrEmpty(y) Then Return True

        Return If(y?.StartsWith(x, Me.StringComparison), False)
    End Function

    Public Function GetHashCode(obj As String) As Integer Implements IEqualityComparer(Of String).GetHashCode
        ' A constant hash is required since prefix-equal strings differ; hashed collections then
        ' compare every pair via Equals.
        Return 0
    End Function


End Class
End Namespace
