' Treats two encodings as equal whenever their code pages match.
Imports System.Text

Public Class EncodingEqualityComparer
  Inherits MELVANIA.Collections.EqualityComparerBase(Of Encoding)

  Protected Overrides Function CompareEquality(x As Encoding, y As Encoding) As Boolean
    Return x.CodePage = y.CodePage
  End Function

End Class
