Namespace ValueConverter
  ''' <summary>
  ''' Converts a Integer value as a string and back to a Integer.
  ''' </summary>
  ''' <remarks></remarks>
  Public Class StringInt32Converter
    Implements Interfaces.IValueConverter(Of String, Integer)

    ''' <summary>
    ''' Converts a string Integer to a integer.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet.</param>
    ''' <param name="value">Specifies the underlying value to convert.</param>
    ''' <returns>The return value that is the result of the value converted..</returns>
    Public Function Convert(serviceProvider As System.IServiceProvider, value As String) As Integer Implements Interfaces.IValueConverter(Of String, System.Int32).Convert
      ' Non-numeric text gives 0. CInt rounds to even, so "2.5" gives 2. Numbers outside the
      ' Integer range throw OverflowException.
      Return If(Not IsNumeric(value), 0, CInt(value))
    End Function

    ''' <summary>
    ''' Converts back a Integer value to a string Integer.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet back.</param>
    ''' <param name="value">Specifies the value to convert back with <paramref name="currentValue">currentValue</paramref>.</param>
    ''' <param name="currentValue">Specifies the current underlying value which should be modified.</param>
    ''' <returns>The modified result of the <paramref name="value">value</paramref> and <paramref name="currentValue">currentValue</paramref> converted back.</returns>
    Public Function ConvertBack(serviceProvider As System.IServiceProvider, value As Integer, currentValue As String) As String Implements Interfaces.IValueConverter(Of String, System.Int32).ConvertBack
      ' currentValue is ignored; the text is rebuilt from value alone.
      Return value.ToString
    End Function

    ''' <summary>
    ''' Gets whether this converter requires a non-null <see>IServiceProvider</see>.
    ''' </summary>
    Public ReadOnly Property ServiceProviderRequired As Boolean Implements Interfaces.IValueConverter(Of String, Int32).ServiceProviderRequired
      Get
        Return False
      End Get
    End Property
  End Class
End Namespace
