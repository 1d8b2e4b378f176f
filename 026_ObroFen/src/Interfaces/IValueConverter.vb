Imports ObroFen.Common

Namespace Interfaces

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
