' Parses date text with IsDate and CDate in the current culture, and writes dates with CStr.
' DateTime.MinValue stands for "no date" in both directions.
Imports Lib04.Common
Imports Lib04.Common.TypeCast

Namespace Convert

  ''' <summary>
  ''' Konvertierung für DateTime ohne Format-Angabe
  ''' </summary>
  ''' <remarks></remarks>
  <ConvertClass("StringToDate")>
  Public Class DateConvert
    Inherits ConvertBase(Of String, DateTime)


    ' ########################################################################
    Public Sub New()
      MyBase.New(DateTime.MinValue)
    End Sub

    Public Overrides Function ConvertFrom(value As String) As DateTime
      Return If(IsDate(value), CDate(value), DateTime.MinValue)
    End Function

    Public Overrides Function ConvertTo(value As DateTime,
                                        currentValue As String) As String
      ' IIf evaluates both arguments, so CStr runs even for MinValue. The text follows the current
      ' culture.
      Return IIf(value.Equals(DateTime.MinValue), Nothing, CStr(value))

    End Function

    Public Overrides Function InsteadOfDbNullSupported() As Boolean
      Return False
    End Function

  End Class

End Namespace
