' Upper-cases strings with invariant-culture rules when reading and when writing, so the stored
' and shown values are both upper case.
Imports Lib04.Common
Imports Lib04.Common.TypeCast

Namespace Convert

  ''' <summary>
  ''' Konvertierung, die einen String in einen Großbuchstaben umwandelt
  ''' </summary>
  ''' <remarks></remarks>
  <ConvertClass("ToUpper")>
  Public Class ToUpperConvert
    Inherits ConvertBase(Of String, String)


    ' ########################################################################
    Public Sub New()
      MyBase.New(Nothing)
    End Sub

    Public Overrides Function ConvertFrom(value As String) As String
      ' In Visual Basic, Nothing = "" is True, so Nothing passes through unchanged without calling
      ' ToUpperInvariant.
      Return If(value = "", value, value.ToUpperInvariant)
    End Function

    Public Overrides Function ConvertTo(value As String,
                                        currentValue As String) As String
      Return If(value = "", value, value.ToUpperInvariant)
    End Function

    Public Overrides Function InsteadOfDbNullSupported() As Boolean
      Return False
    End Function

  End Class

End Namespace
