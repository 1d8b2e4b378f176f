Namespace ValueConverter
  ''' <summary>
  ''' Converts AND operation to Boolean result by comparing an Int32 value with a specified value.
  ''' </summary>
  ''' <remarks></remarks>
  Public Class FlagsConverter
    Implements ObroFen.Interfaces.IValueConverter(Of Int32, Boolean)
    Private _combinedFlags As Boolean
    Private _flag As Int32

    ''' <summary>
    ''' Creats a instance to converte specified flg
    ''' </summary>
    ''' <param name="flag">Specifies the flag to convert.</param>
    Public Sub New(ByVal flag As System.Int32)
      Me._flag = flag
      ' Counts the set bits of the flag to decide whether it combines several flags.
      Dim _bit = 1
      Dim _count = 0
      Do
        If (Me._flag And _bit) <> 0 Then
          _count += 1
        End If
        ' After 31 shifts _bit becomes negative and the loop ends, so bits 0 to 30 are counted and
        ' bit 31 is not.
        _bit <<= 1
      Loop While _bit >= 0
      ' For example, flag 6 has two bits set and so counts as combined; flag 4 does not.
      Me._combinedFlags = _count > 1
    End Sub

    ''' <summary>
    ''' Converts a Int32 value to a boolean result by comparing specific flag.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet.</param>
    ''' <param name="value">Specifies the underlying value to convert.</param>
    ''' <returns>The return value that is the result of the value converted..</returns>
    Public Function Convert(ByVal serviceProvider As System.IServiceProvider, ByVal value As Int32) As Boolean Implements ObroFen.Interfaces.IValueConverter(Of Int32, Boolean).Convert
      ' A zero flag means no flags at all, so it is true only for a value of 0.
      If Me._flag = 0 Then
        Return (value = 0)
      End If
      ' Every bit of the flag must be set. For example, with flag 6, a value of 4 gives False and
      ' 7 gives True.
      Return ((value And Me._flag) = Me._flag)
    End Function

    ''' <summary>
    ''' Converts back the converted result association to its original value add or remove the flag from the currentValue.
    ''' </summary>
    ''' <param name="serviceProvider">Provides a serviceProvider associated with the <paramref name="value">value</paramref> that should be convertet back.</param>
    ''' <param name="value">Specifies the value to convert back with <paramref name="currentValue">currentValue</paramref>.</param>
    ''' <param name="currentValue">Specifies the current underlying value which should be modified.</param>
    ''' <returns>The modified result of the <paramref name="value">value</paramref> and <paramref name="currentValue">currentValue</paramref> converted back.</returns>
    Public Function ConvertBack(serviceProvider As System.IServiceProvider, value As Boolean, currentValue As Int32) As Int32 Implements ObroFen.Interfaces.IValueConverter(Of Int32, Boolean).ConvertBack
      If Me._flag = 0 Then
        ' With a zero flag, checking resets the value to 0 and unchecking leaves it unchanged.
        Return IIf(value, 0, currentValue)
      ElseIf value Then
        Return currentValue Or Me._flag
      ElseIf Me._combinedFlags Then
        ' Unchecking a combined flag leaves the value as it is instead of clearing all of its
        ' bits.
        Return currentValue
      Else
        ' Or then Xor clears only the flag's bits. For example, current 7 with flag 2 gives 7 Xor
        ' 2 = 5.
        Return (currentValue Or Me._flag) Xor Me._flag
      End If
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
