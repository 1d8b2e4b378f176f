Namespace ValueConverter
  ''' <summary>
  ''' Masks an Int32 value with a And operation and merges it back with a Or operation.
  ''' </summary>
  ''' <remarks></remarks>
  Public Class MaskIntConverter
    Implements ObroFen.Interfaces.IValueConverter(Of Int32, Int32)
    ''' <summary>
    ''' With the default mask of 0, Convert always returns 0 and ConvertBack returns currentValue
    ''' unchanged.
    ''' </summary>
    Private _mask As Int32 = 0

    ''' <summary>
    ''' Creates a new instance with a default mask of 0.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Convert a Int32 value.
    ''' </summary>
    ''' <param name="mask">Specifies the mask that should be orr/and with the value/currentValue.</param>
    Public Sub New(ByVal mask As Int32)
      Me._mask = mask
    End Sub

    ''' <summary>
    ''' Converts the Int32 value against the specified mask using a And operation.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet.</param>
    ''' <param name="value">Specifies the underlying value to convert.</param>
    ''' <returns>The bits of the value that are set in the mask.</returns>
    Public Function Convert(serviceProvider As System.IServiceProvider, value As Int32) As Int32 Implements ObroFen.Interfaces.IValueConverter(Of Int32, Int32).Convert
      ' For example, mask &HF0 with value &H1234 gives &H30.
      Return value And Me._mask
    End Function

    ''' <summary>
    ''' Converts back the converted result association to its original value.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet back.</param>
    ''' <param name="value">Specifies the value to convert back with <paramref name="currentValue">currentValue</paramref>.</param>
    ''' <param name="currentValue">Specifies the current underlying value which should be modified.</param>
    ''' <returns>The modified result of the <paramref name="value">value</paramref> and <paramref name="currentValue">currentValue</paramref> converted back.</returns>
    Public Function ConvertBack(serviceProvider As System.IServiceProvider, value As Int32, currentValue As Int32) As Int32 Implements ObroFen.Interfaces.IValueConverter(Of Int32, Int32).ConvertBack
      ' Clears the mask bits of currentValue, then takes only the mask bits from value. For
      ' example, mask &HF0, current &H1234 and value &HA5 give &H12A4.
      Return ((currentValue Or Me._mask) Xor Me._mask) Or (Me._mask And value)
    End Function

    ''' <summary>
    ''' Gets whether this converter requires a non-null <see>IServiceProvider</see>.
    ''' </summary>
    Public ReadOnly Property ServiceProviderRequired As Boolean Implements ObroFen.Interfaces.IValueConverter(Of Int32, Int32).ServiceProviderRequired
      Get
        Return False
      End Get
    End Property
  End Class
End Namespace
