' Equality rule for table names in which the first argument may be a pattern. A lone asterisk
' matches anything, a trailing asterisk means a prefix match, and otherwise the names are compared
' with the configured StringComparison. Only x is treated as a pattern, so swapping the arguments
' can change the result.
Imports MELVANIA.Collections

Public Class TableRedirectionInformationTableEqualityComparer
  Inherits StringEqualityComparerBase

#Region "Fields"
  Private Const LikeWildCard As String = "*"
#End Region

#Region "Ctor"
  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(stringComparison As StringComparison)
    MyBase.New(stringComparison)
  End Sub
#End Region

#Region "Overrides"
  Protected Overrides Function CompareEquality(x As String, y As String) As Boolean
    ' The wildcard test is ordinal, whatever comparison was configured.
    If System.StringComparer.Ordinal.Equals(x, LikeWildCard) Then
      Return True
    Else
      If x.EndsWith(LikeWildCard, StringComparison.Ordinal) Then
        x = x.Substring(0, x.Length - 1)

        ' Cuts y to the prefix length: x 'ORD*' becomes 'ORD' and y 'ORDERS' becomes 'ORD', so
        ' they are equal; y 'OR' stays 'OR' and differs.
        If y.Length > x.Length Then
          y = y.Substring(0, x.Length)
        End If
      End If

      Return String.Equals(x, y, Me.StringComparison)
    End If
  End Function
#End Region
End Class
