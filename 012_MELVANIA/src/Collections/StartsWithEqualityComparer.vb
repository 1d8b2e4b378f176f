' Matches a string when it starts with the other, under the chosen StringComparison, which is
' ordinal by default.
Namespace Collections
''' <summary>
''' StartsWithEqualityComparer
''' </summary>
Public Class StartsWithEqualityComparer
    Inherits StringEqualityComparerBase


    Sub New()
        MyBase.New()
    End Sub

    Sub New(stringComparison As StringComparison)
        MyBase.New(stringComparison)
    End Sub


    ''' <summary>
    ''' This is not symmetric: ("abc", "ab") matches, but the swapped pair does not.
    ''' </summary>
    Protected Overrides Function CompareEquality(x As String, y As String) As Boolean
        Return x.StartsWith(y, StringComparison)
    End Function

End Class
End Namespace
