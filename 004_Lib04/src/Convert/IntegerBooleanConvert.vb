' Reads any nonzero Integer as True and zero as False, and writes the Boolean back through Int.
Imports Lib04.Common
Imports Lib04.Common.TypeCast

Namespace Convert

  ''' <summary>
  ''' Konvertierung, die einen Integer-Wert in einen Boolean umwandelt
  ''' </summary>
  ''' <remarks></remarks>
  <ConvertClass("Integer2Boolean")>
  Public Class IntegerBooleanConvert
    Inherits ConvertBase(Of Integer, Boolean)


    Public Sub New()
      ' Nothing becomes False as the substitute. When a write receives DBNull, the base class also
      ' turns it into False.
      MyBase.New(Nothing)
    End Sub

    Public Overrides Function ConvertFrom(value As Integer) As Boolean
      Return value <> 0
    End Function

    Public Overrides Function ConvertTo(value As Boolean,
                                        currentValue As Integer) As Integer
      Return Int(value)
    End Function

    Public Overrides Function InsteadOfDbNullSupported() As Boolean
      Return False
    End Function
  End Class
End Namespace
