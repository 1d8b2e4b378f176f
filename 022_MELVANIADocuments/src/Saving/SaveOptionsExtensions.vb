' Extension methods on ISaveOptions that work out which converter and which MIME type apply to a
' save. GetConverter reads a converter only from options that also implement IConverterProvider,
' and otherwise returns Converter.Auto. GetConverterOrDefault builds on GetConverter and replaces
' Auto with Printing.Printer.DefaultTelteRiaConverter. GetMimeType maps the SaveFormat to a
' content-type string.
Imports MELVANIA.Documents.Converting

Namespace Saving

    Public Module SaveOptionsExtensions

        <System.Runtime.CompilerServices.Extension>
        Public Function GetConverter(saveOptions As ISaveOptions) As Converter
            ' Auto is the fallback when the options carry no converter of their own.
            Dim result As Converter = Converter.Auto
            Dim converterProvider As IConverterProvider = TryCast(saveOptions, IConverterProvider)
            If converterProvider IsNot Nothing Then
                result = converterProvider.Converter
            End If
            Return result
        End Function

        <System.Runtime.CompilerServices.Extension>
        Public Function GetConverterOrDefault(saveOptions As ISaveOptions) As Converter
            Dim result As Converter = saveOptions.GetConverter()
            ' A provider that explicitly chose Auto ends up here too, so both cases resolve to the
            ' printer's default converter.
            If result = Converter.Auto Then
                result = Printing.Printer.DefaultTelteRiaConverter
            End If
            Return result
        End Function

        ''' <summary>
        ''' added 18.05.2021
        ''' </summary>
        ''' <param name="saveOptions"></param>
        ''' <returns></returns>
        <System.Runtime.CompilerServices.Extension>
        Public Function GetMimeType(saveOptions As ISaveOptions) As String
            ' Mhtml shares the HTML type, so both formats produce "text/html".
            Select Case saveOptions.SaveFormat
                Case SaveFormat.Pdf : Return "application/pdf"
                Case SaveFormat.Html, SaveFormat.Mhtml : Return "text/html"    ' For safety return text/html for MHTML (RFC 2557), because modern browsers support MHTML and text/html
                Case SaveFormat.Text : Return "text/plain"
                Case SaveFormat.Jpeg : Return "image/jpeg"
                Case SaveFormat.Png : Return "image/png"
                Case SaveFormat.Doc : Return "application/msword"
                Case SaveFormat.Docx : Return "application/vnd.openxmlformats-officedocument.wordprocessingml.document"
                Case SaveFormat.Rtf : Return "text/rtf"
                ' Any SaveFormat not listed above throws NotSupportedException rather than
                ' returning a generic type.
                Case Else : Throw New NotSupportedException
            End Select
        End Function

    End Module
End Namespace
