' Translates between SearchOptions values and their localized resource names for two-way WPF
' bindings. Both directions go through shared helpers, and the binding methods return
' Binding.DoNothing instead of an empty string or Default, so unmapped values leave the other side
' of the binding unchanged.
Imports System.Globalization
Imports System.Windows.Data
Imports MELVANIA.Connect.Requests

Namespace Converter
    Public Class SearchOptionsToStringConverter
        Implements IValueConverter

        Public Shared Function Convert(value As SearchOptions) As String
            Select Case value
                Case SearchOptions.Document
                    Return My.Resources.strDocument
                Case SearchOptions.Case
                    Return My.Resources.strCase
                Case SearchOptions.Person
                    Return My.Resources.strPerson
                Case Else
                    Return String.Empty
            End Select
        End Function

        ''' <summary>
        ''' Compares exactly against the resource strings, so any difference in case or whitespace
        ''' falls back to Default; Nothing cannot reach here because the caller checks the type
        ''' first.
        ''' </summary>
        Private Shared Function ConvertBack(value As String) As SearchOptions
            If value.Equals(My.Resources.strDocument) Then
                Return SearchOptions.Document
            ElseIf value.Equals(My.Resources.strCase) Then
                Return SearchOptions.Case
            ElseIf value.Equals(My.Resources.strPerson) Then
                Return SearchOptions.Person
            Else
                Return SearchOptions.Default
            End If
        End Function


        Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
            If TypeOf value Is SearchOptions Then
                Dim Result As String = Convert(CType(CType(value, Integer), SearchOptions))
                ' Default and any other unmapped value produce an empty string, which is filtered
                ' out here.
                If Not String.IsNullOrEmpty(Result) Then
                    Return Result
                End If
            End If

            Return Binding.DoNothing
        End Function

        Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
            If TypeOf value Is String Then
                Dim Result As SearchOptions = ConvertBack(CType(value, String))
                ' Default doubles as the no-match marker, so it is never written back through the
                ' binding.
                If Not Result = SearchOptions.Default Then
                    Return Result
                End If
            End If

            Return Binding.DoNothing
        End Function
    End Class
End Namespace
