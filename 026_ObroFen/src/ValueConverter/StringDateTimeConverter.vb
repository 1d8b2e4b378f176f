Namespace ValueConverter
  ''' <summary>
  ''' Converts a DateTime value as a string and back to a Date.
  ''' </summary>
  ''' <remarks></remarks>
  Public Class StringDateTimeConverter
    Implements ObroFen.Interfaces.IValueConverter(Of String, Date)

    ''' <summary>
    ''' Converts a string DateTime to a date.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet.</param>
    ''' <param name="value">Specifies the underlying value to convert.</param>
    ''' <returns>The return value that is the result of the value converted..</returns>
    Public Function Convert(serviceProvider As System.IServiceProvider, value As String) As Date Implements ObroFen.Interfaces.IValueConverter(Of String, Date).Convert
      Return Common.CommonFunctions.ConvertToDate(value)
    End Function

    ''' <summary>
    ''' Converts back a Date value to a string DateTime.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet back.</param>
    ''' <param name="value">Specifies the value to convert back with <paramref name="currentValue">currentValue</paramref>.</param>
    ''' <param name="currentValue">Specifies the current underlying value which should be modified.</param>
    ''' <returns>The modified result of the <paramref name="value">value</paramref> and <paramref name="currentValue">currentValue</paramref> converted back.</returns>
    Public Function ConvertBack(serviceProvider As System.IServiceProvider, value As Date, currentValue As String) As String Implements ObroFen.Interfaces.IValueConverter(Of String, Date).ConvertBack
      ' The default Date (DateTime.MinValue) becomes Nothing. Any other Date uses Visual Basic's
      ' Date-to-String conversion (CStr).
      Return If(value.Equals(Nothing), Nothing, CStr(value))
    End Function

    ''' <summary>
    ''' Gets whether this converter requires a non-null <see>IServiceProvider</see>.
    ''' </summary>
    Public ReadOnly Property ServiceProviderRequired As Boolean Implements ObroFen.Interfaces.IValueConverter(Of String, Date).ServiceProviderRequired
      Get
        Return False
      End Get
    End Property
  End Class
End Namespace
