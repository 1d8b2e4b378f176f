Namespace BusinessLogic.Base
  ''' <summary>
  ''' Converts the dates kept as text in the "Ber" child tables, in Lib04's Ber date format.
  ''' </summary>
  Public NotInheritable Class BerDateConverter
    Private Shared ReadOnly _converter As New Lib04.Convert.BerDateConvert

    Private Sub New()
    End Sub

    Public Shared Function ConvertFrom(value As String) As DateTime
      Return _converter.ConvertFrom(value)
    End Function

    Public Shared Function ConvertTo(value As DateTime) As String
      Return _converter.ConvertTo(value, Nothing)
    End Function
  End Class
End Namespace
