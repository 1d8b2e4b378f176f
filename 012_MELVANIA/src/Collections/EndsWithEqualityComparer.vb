' Matches a string when it ends with the other, under the chosen StringComparison, which is
' ordinal by default.
Namespace Collections
''' <summary>
''' EndsWithEqualityComparer
''' </summary>
Public Class EndsWithEqualityComparer
    Inherits StringEqualityComparerBase


    Sub New()
        MyBase.New()
    End Sub

    Sub New(stringComparison As StringComparison)
        MyBase.New(stringComparison)
    End Sub


    ''' <summary>
    ''' This is not symmetric: ("a.txt", ".txt") matches, but the swapped pair does not.
    ''' </summary>
    Protected Overrides Function CompareEquality(x As String, y As String) As Boolean
        Return x.EndsWith(y, StringComparison)
    End Function

End Class
End Namespace
