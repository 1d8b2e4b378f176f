' Stores the StringComparison that its subclasses match with, which is ordinal unless one is
' given.
Namespace Collections
''' <summary>
''' StringEqualityComparerBase
''' </summary>
Public MustInherit Class StringEqualityComparerBase
    Inherits EqualityComparerBase(Of String)


    Public ReadOnly Property StringComparison As StringComparison

    Protected Sub New()
        Me.New(StringComparison.Ordinal)
    End Sub

    Protected Sub New(stringComparison As StringComparison)
        _StringComparison = stringComparison
    End Sub

    Public Overrides Overloads Function GetHashCode(obj As String) As Integer
        ' A constant hash puts every string in one bucket, so hashed collections fall back to
        ' CompareEquality, which prefix and suffix matching needs.
        Return 0
    End Function
End Class
End Namespace
