' Binding converter that shows an element when the bound value is False and collapses it when
' True; it works one way only.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

Namespace Utils.WPF
    Public Class InvertedBooleanToVisibilityConverter
        Implements IValueConverter

        Public Function Convert(value As Object, targetType As Type, parameter As Object,
                culture As CultureInfo) As Object Implements IValueConverter.Convert

            ' CBool turns a Nothing value into False, so an unset binding shows the element.
            Return If(CBool(value), Visibility.Collapsed, Visibility.Visible)

        End Function

        Public Function ConvertBack(value As Object, targetType As Type, parameter As Object,
                culture As CultureInfo) As Object Implements IValueConverter.ConvertBack

            ' UnsetValue tells WPF that no value is produced, so a two-way binding leaves its
            ' source unchanged.
            Return DependencyProperty.UnsetValue

        End Function
    End Class
End Namespace
