' Maps a nullable return code to a resource message for WPF bindings: the shared Convert gives -2
' and -1 their own texts and otherwise appends the code to a generic text, while the binding
' Convert routes enum values and Nothing through it.
Imports PatConstants
Imports System.Globalization
Imports System.Windows.Data

Namespace Converter

    Public Class ReturnCodeToMessageConverter
        Implements IValueConverter

        Public Shared Function Convert(value As enumReturnCode?) As String
            If Not value.HasValue Then
                Return String.Empty
            End If

            Select Case value
                Case -2
                    Return My.Resources.strReturnCodeOldServer
                Case -1
                    'Aktueller Client ist veraltet. 
                    Return My.Resources.strReturnCodeOldClient
                Case Else
                    ' For example, an undefined code 7 gives the unknown text followed by 7, while
                    ' a defined code shows its member name instead.
                    Return String.Format("{0}{1}", My.Resources.strReturnCodeUnknown, value.ToString)
            End Select
        End Function

        Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
            If TypeOf value Is enumReturnCode Then
                Return Convert(CType(CType(value, Integer), enumReturnCode?))
            End If
            If value Is Nothing Then
                Return Convert(CType(Nothing, enumReturnCode?))
            End If
            ' Any other type leaves the binding target unchanged.
            Return Binding.DoNothing
        End Function

        Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
            Return Binding.DoNothing
        End Function
    End Class
End Namespace
