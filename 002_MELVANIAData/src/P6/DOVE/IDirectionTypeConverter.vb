' Interface with the same four conversion signatures as System.ComponentModel.TypeConverter, so a
' direction converter can be obtained through IDirectionTypeConverterFactory and swapped without a
' TypeConverter base class.
Imports System.ComponentModel
Imports System.Globalization

Namespace P6.DOVE
  Public Interface IDirectionTypeConverter
#Region "Methods"
    Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
    Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
    Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object) As Object
    Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
#End Region
  End Interface
End Namespace
