Namespace ValueConverter
  ''' <summary>
  ''' Converts a binary Int32 value to a Boolean result and vice versa.
  ''' </summary>
  ''' <remarks></remarks>
  Public Class Int32BooleanConverter
    Implements ObroFen.Interfaces.IValueConverter(Of Int32, Boolean)

    ''' <summary>
    ''' Converts a Int32 value to a boolean result.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet.</param>
    ''' <param name="value">Specifies the underlying value to convert.</param>
    ''' <returns>The return value that is the result of the value converted..</returns>
    Public Function Convert(serviceProvider As System.IServiceProvider, value As Int32) As Boolean Implements ObroFen.Interfaces.IValueConverter(Of Int32, Boolean).Convert
      ' Any nonzero value is True. For example, 2 and -1 both give True.
      Return value <> 0
    End Function

    ''' <summary>
    ''' Converts back the converted result association to its original Int32 value.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet back.</param>
    ''' <param name="value">Specifies the value to convert back with <paramref name="currentValue">currentValue</paramref>.</param>
    ''' <param name="currentValue">Specifies the current underlying value which should be modified.</param>
    ''' <returns>The modified result of the <paramref name="value">value</paramref> and <paramref name="currentValue">currentValue</paramref> converted back.</returns>
    Public Function ConvertBack(serviceProvider As System.IServiceProvider, value As Boolean, currentValue As Int32) As Int32 Implements ObroFen.Interfaces.IValueConverter(Of Int32, Boolean).ConvertBack
      ' In Visual Basic CInt(True) is -1, so True is stored as -1 and False as 0. currentValue is
      ' ignored, so 5 read as True is written back as -1.
      Return CInt(value)
    End Function

    ''' <summary>
    ''' Gets whether this converter requires a non-null <see>IServiceProvider</see>.
    ''' </summary>
    Public ReadOnly Property ServiceProviderRequired As Boolean Implements ObroFen.Interfaces.IValueConverter(Of Int32, Boolean).ServiceProviderRequired
      Get
        Return False
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Converts a binary Int32 value to a Boolean result and vice versa as Inverted.
  ''' </summary>
  ''' <remarks></remarks>
  Public Class Int32BooleanInvConverter
    Implements ObroFen.Interfaces.IValueConverter(Of Int32, Boolean)

    ''' <summary>
    ''' Converts a Int32 value to a boolean result as Inverted.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet.</param>
    ''' <param name="value">Specifies the underlying value to convert.</param>
    ''' <returns>The return value that is the result of the value converted as backwards.</returns>
    Public Function Convert(serviceProvider As System.IServiceProvider, value As Int32) As Boolean Implements ObroFen.Interfaces.IValueConverter(Of Int32, Boolean).Convert
      ' Only 0 gives True.
      Return value = 0
    End Function

    ''' <summary>
    ''' Converts back the converted result association to its original Int32 value as Inverted.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet back.</param>
    ''' <param name="value">Specifies the value to convert back with <paramref name="currentValue">currentValue</paramref>.</param>
    ''' <param name="currentValue">Specifies the current underlying value which should be modified.</param>
    ''' <returns>The modified result of the <paramref name="value">value</paramref> and <paramref name="currentValue">currentValue</paramref> converted back as reversed.</returns>
    Public Function ConvertBack(serviceProvider As System.IServiceProvider, value As Boolean, currentValue As Int32) As Int32 Implements ObroFen.Interfaces.IValueConverter(Of Int32, Boolean).ConvertBack
      ' Not True is False, stored as 0. Not False is True, which CInt turns into -1, so False is
      ' stored as -1.
      Return CInt(Not value)
    End Function

    ''' <summary>
    ''' Gets whether this converter requires a non-null <see>IServiceProvider</see>.
    ''' </summary>
    Public ReadOnly Property ServiceProviderRequired As Boolean Implements ObroFen.Interfaces.IValueConverter(Of Int32, Boolean).ServiceProviderRequired
      Get
        Return False
      End Get
    End Property
  End Class
End Namespace
