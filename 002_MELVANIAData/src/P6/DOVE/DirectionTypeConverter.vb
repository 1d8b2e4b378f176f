' Lets TypeDescriptor convert a Direction to and from its one-letter code string by reusing
' Direction's own CType operators. Any other source or target type goes to the base TypeConverter.
Imports System.ComponentModel
Imports System.Globalization

Namespace P6.DOVE
Public Class DirectionTypeConverter
    Inherits TypeConverter
    Implements IDirectionTypeConverter

    Public Overrides Function CanConvertTo(context As ITypeDescriptorContext, destinationType As Type) As Boolean Implements IDirectionTypeConverter.CanConvertTo
        If destinationType Is GetType(String) Then
            Return True
        End If

        Return MyBase.CanConvertTo(context, destinationType)
    End Function

    Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean Implements IDirectionTypeConverter.CanConvertFrom
        If sourceType Is GetType(String) Then
            Return True
        End If

        Return MyBase.CanConvertFrom(context, sourceType)
    End Function

    Public Overrides Function ConvertTo(context As ITypeDescriptorContext, culture As CultureInfo, value As Object, destinationType As Type) As Object Implements IDirectionTypeConverter.ConvertTo
        If destinationType Is GetType(String) Then
            ' The value is cast to Direction and then widened to its code; for example, Outbox
            ' gives "O", and a Nothing value gives Nothing.
            Return CType(CType(value, Direction), String)
        End If

        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function

    Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object Implements IDirectionTypeConverter.ConvertFrom
        If TypeOf value Is String Then
            ' An unknown code such as "X" gives Nothing instead of an exception, so a Nothing
            ' result means no direction matched.
            Return CType(CStr(value), Direction)
        End If

        Return MyBase.ConvertFrom(context, culture, value)
    End Function

End Class
End Namespace
