Namespace ValueConverter
  ''' <summary>
  ''' Converts a string representation of a Boolean value true or false to a Boolean result and vice versa.
  ''' </summary>
  ''' <remarks></remarks>
  Public Class StringBooleanConverter
    Implements ObroFen.Interfaces.IValueConverter(Of String, Boolean)

    ''' <summary>
    ''' Converts a string boolean value to a boolean result.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet.</param>
    ''' <param name="value">Specifies the underlying value to convert.</param>
    ''' <returns>The return value that is the result of the value converted..</returns>
    Public Function Convert(serviceProvider As System.IServiceProvider, value As String) As Boolean Implements ObroFen.Interfaces.IValueConverter(Of String, Boolean).Convert
      '** Default: BooleanConvert
      Return (value <> "") AndAlso CType(value, Boolean)
    End Function

    ''' <summary>
    ''' Converts back the converted result to its original string representation of a Boolean value true or false.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet back.</param>
    ''' <param name="value">Specifies the value to convert back as true or false.</param>
    ''' <param name="currentValue">Specifies the current underlying value which should be modified.</param>
    ''' <returns>The modified result of the <paramref name="value">value</paramref> and <paramref name="currentValue">currentValue</paramref> converted back.</returns>
    Public Function ConvertBack(serviceProvider As System.IServiceProvider, value As Boolean, currentValue As String) As String Implements ObroFen.Interfaces.IValueConverter(Of String, Boolean).ConvertBack
      ' Writes "True" or "False", which Convert reads back. In Convert, Nothing or empty text
      ' gives False and unrecognised text throws InvalidCastException. currentValue is ignored.
      Return value.ToString
    End Function

    ''' <summary>
    ''' Gets whether this converter requires a non-null <see>IServiceProvider</see>.
    ''' </summary>
    Public ReadOnly Property ServiceProviderRequired As Boolean Implements ObroFen.Interfaces.IValueConverter(Of String, Boolean).ServiceProviderRequired
      Get
        Return False
      End Get
    End Property
  End Class
End Namespace
