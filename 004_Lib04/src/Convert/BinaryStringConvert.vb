' Converts binary database content to text by decoding it as UTF-8, and encodes text back to UTF-8
' bytes.
Imports Lib04.Common
Imports System.Text

Namespace Convert

  ''' <summary>
  ''' Wandelt binäre Dateninhalte in einen <see cref="String">String</see> um bzw. umgekehrt
  ''' </summary>
  ''' <remarks></remarks>
  <ConvertClass("Binary2String")>
  Public Class BinaryStringConvert
    Inherits ConvertBase(Of Byte(), String)

    Sub New()

      ' The DBNull substitute is the string that CStr(False) yields.
      MyBase.New(CStr(False))
    End Sub

    Public Overrides Function ConvertFrom(value As Byte()) As String
      Dim result As String = Nothing
      ' A null array and an empty array both read as Nothing.
      If value IsNot Nothing AndAlso value.Length > 0 Then
        result = Encoding.UTF8.GetString(value)
      End If
      Return result
    End Function

    Public Overrides Function ConvertTo(value As String,
                                        currentValue As Byte()) As Byte()
      ' An empty string writes an empty array, while Nothing writes Nothing.
      If value IsNot Nothing Then
        Return Encoding.UTF8.GetBytes(value)
      Else
        Return Nothing
      End If
    End Function

    Public Overrides Function InsteadOfDbNullSupported() As Boolean
      Return True
    End Function
  End Class

End Namespace
