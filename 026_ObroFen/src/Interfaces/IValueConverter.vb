Imports ObroFen.Common

Namespace Interfaces

  ''' <summary>
  ''' A converter of any types; ServiceProviderRequired tells whether Convert and ConvertBack need
  ''' the service provider (the row or property they convert for).
  ''' </summary>
  Public Interface IValueConverter

    ReadOnly Property ServiceProviderRequired As Boolean

  End Interface

  ''' <summary>
  ''' Typed converter. TConvertBackResult is the source type and TConvertResult is the target type.
  ''' </summary>
  Public Interface IValueConverter(Of TConvertBackResult, TConvertResult)
    Inherits IValueConverter

    Function Convert(serviceProvider As System.IServiceProvider, value As TConvertBackResult) As TConvertResult
    ''' <summary>
    ''' ConvertBack also receives the current source value.
    ''' </summary>
    Overloads Function ConvertBack(serviceProvider As System.IServiceProvider, value As TConvertResult, currentValue As TConvertBackResult) As TConvertBackResult

  End Interface

End Namespace
