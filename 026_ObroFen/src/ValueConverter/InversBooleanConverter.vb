Namespace ValueConverter
  ''' <summary>
  ''' Reverses the Boolean value.
  ''' </summary>
  ''' <remarks></remarks>
  Public Class InversBooleanConverter
    Implements ObroFen.Interfaces.IValueConverter(Of Boolean, Boolean)

    ''' <summary>
    ''' Reverses the boolean value.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet.</param>
    ''' <param name="value">Specifies the underlying value to convert.</param>
    ''' <returns>The reversed value..</returns>
    Public Function Convert(serviceProvider As System.IServiceProvider, value As Boolean) As Boolean Implements ObroFen.Interfaces.IValueConverter(Of Boolean, Boolean).Convert
      ' The same negation is used in both directions, so a round trip returns the original value.
      Return Not value
    End Function

    ''' <summary>
    ''' Reverses the boolean value.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet back.</param>
    ''' <param name="value">Specifies the value to convert back with <paramref name="currentValue">currentValue</paramref>.</param>
    ''' <param name="currentValue">Specifies the current underlying value which should be modified.</param>
    ''' <returns>The modified result of the <paramref name="value">value</paramref> and <paramref name="currentValue">currentValue</paramref> converted back.</returns>
    Public Function ConvertBack(serviceProvider As System.IServiceProvider, value As Boolean, currentValue As Boolean) As Boolean Implements ObroFen.Interfaces.IValueConverter(Of Boolean, Boolean).ConvertBack
      ' currentValue is ignored; only value decides the result.
      Return Not value
    End Function

    ''' <summary>
    ''' Gets whether this converter requires a non-null <see>IServiceProvider</see>.
    ''' </summary>
    Public ReadOnly Property ServiceProviderRequired As Boolean Implements ObroFen.Interfaces.IValueConverter(Of Boolean, Boolean).ServiceProviderRequired
      Get
        Return False
      End Get
    End Property
  End Class
End Namespace
