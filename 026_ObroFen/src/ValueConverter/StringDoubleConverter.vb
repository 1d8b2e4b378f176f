Namespace ValueConverter
  ''' <summary>
  ''' Converts a Double value as a string and back to a Double.
  ''' </summary>
  ''' <remarks></remarks>
  Public Class StringDoubleConverter
    Implements ObroFen.Interfaces.IValueConverter(Of String, Double)

    ''' <summary>
    ''' Converts a string Double to a double.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet.</param>
    ''' <param name="value">Specifies the underlying value to convert.</param>
    ''' <returns>The return value that is the result of the value converted..</returns>
    Public Function Convert(serviceProvider As System.IServiceProvider, value As String) As Double Implements ObroFen.Interfaces.IValueConverter(Of String, Double).Convert
      ' Nothing, empty or non-numeric text gives 0. Parsing and ToString both follow the current
      ' culture, so a round trip needs the same culture on both sides.
      Return If(Not IsNumeric(value), 0, CType(value, Double))
    End Function

    ''' <summary>
    ''' Converts back a Double value to a string Double.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet back.</param>
    ''' <param name="value">Specifies the value to convert back with <paramref name="currentValue">currentValue</paramref>.</param>
    ''' <param name="currentValue">Specifies the current underlying value which should be modified.</param>
    ''' <returns>The modified result of the <paramref name="value">value</paramref> and <paramref name="currentValue">currentValue</paramref> converted back.</returns>
    Public Function ConvertBack(serviceProvider As System.IServiceProvider, value As Double, currentValue As String) As String Implements ObroFen.Interfaces.IValueConverter(Of String, Double).ConvertBack
      ' currentValue is ignored; the text is rebuilt from value alone.
      Return value.ToString
    End Function

    ''' <summary>
    ''' Gets whether this converter requires a non-null <see>IServiceProvider</see>.
    ''' </summary>
    Public ReadOnly Property ServiceProviderRequired As Boolean Implements ObroFen.Interfaces.IValueConverter(Of String, Double).ServiceProviderRequired
      Get
        Return False
      End Get
    End Property
  End Class
End Namespace
