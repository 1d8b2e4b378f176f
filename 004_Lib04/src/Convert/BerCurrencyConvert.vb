' Converts between currency text and Double. Reading accepts either separator and returns NaN on
' failure, while writing always emits four decimals with a point.
Namespace Convert
<ConvertClass("BerCurrency")> _
Public Class BerCurrencyConvert : Inherits ConvertBase(Of String, Double)
  Public Sub New()
    MyBase.New(0)
  End Sub
  Public Overrides Function ConvertFrom(ByVal value As String) As Double
    Try
      If value = "" Then Return 0
      ' Both "." and "," become the UI culture's currency decimal separator; for example, "12.5"
      ' becomes "12,5" where that separator is a comma.
      Select Case Globalization.CultureManager.UICulture.NumberFormat.CurrencyDecimalSeparator
        Case ","
          value = value.Replace(".", ",")
        Case "."
          value = value.Replace(",", ".")
      End Select
      Return CType(value, Double)
    Catch ex As Exception
      Return Double.NaN
    End Try
  End Function
  Public Overrides Function ConvertTo(ByVal value As Double, ByVal currentValue As String) As String
    Return String.Format("{0:0.0000}", value).Replace(",", ".")
  End Function
  Public Overrides Function InsteadOfDbNullSupported() As Boolean
    Return False
  End Function
End Class
End Namespace
