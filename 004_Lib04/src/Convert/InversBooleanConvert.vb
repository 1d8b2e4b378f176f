' Negates the Boolean in both directions, so reading and then writing gives back the stored value.
Imports Lib04.Common
Imports Lib04.Common.TypeCast

Namespace Convert

  ''' <summary>
  ''' Konvertierung, die einen Boolean-Wert invertiert
  ''' </summary>
  ''' <remarks></remarks>
  <ConvertClass("InversBoolean")>
  Public Class InversBooleanConvert
    Inherits ConvertBase(Of Boolean, Boolean)

    ' ########################################################################
    Public Sub New()
      ' The substitute is False. A DBNull read becomes False and then reads as True. A DBNull
      ' write becomes False and is stored as True.
      MyBase.New(Nothing)
    End Sub

    Public Overrides Function ConvertFrom(value As Boolean) As Boolean
      Return Not value
    End Function

    Public Overrides Function ConvertTo(value As Boolean, currentValue As Boolean) As Boolean
      Return Not value
    End Function

    Public Overrides Function InsteadOfDbNullSupported() As Boolean
      Return False
    End Function

  End Class

End Namespace
