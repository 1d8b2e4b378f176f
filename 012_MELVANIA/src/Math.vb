''' <summary>
''' Divides dividend by divisor count times in a row and puts the remainder of the last division in
''' rest. For example, Div(1234, 10, 2) gives 123, then 12, with rest 3. A count of 0 returns
''' dividend and leaves rest as it was.
''' </summary>
Public Class Math
  Public Shared Function Div(dividend As Long, divisor As Long, count As Integer) As Long
    Return Math.Div(dividend, divisor, count, 0)
  End Function

  Public Shared Function Div(dividend As Long, divisor As Long, count As Integer, ByRef rest As Long) As Long
    If count = 0 Then Return dividend
    If count < 0 Then Throw New ArgumentOutOfRangeException(NameOf(count), "Argument count has to be greater than 0")

    Dim quotient = dividend
    For i As Integer = 1 To count
      quotient = System.Math.DivRem(quotient, divisor, rest)
    Next i

    Return quotient
  End Function
End Class
