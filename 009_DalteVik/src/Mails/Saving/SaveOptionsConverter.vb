' Maps generic save options onto mail-specific ones by interface. PDF options go to
' PdfSaveOptionsConverter, HTML options to HtmlSaveOptionsConverter, and everything else to the
' general DalteVik.Saving converter.
Option Strict On
Option Explicit On
Option Infer Off

Imports DalteVik.Saving

Namespace Mails.Saving
    Public Class SaveOptionsConverter

        Public Shared Function ToMailsSaveOptions(ByVal saveOptions As MELVANIA.Documents.Saving.ISaveOptions) As SaveOptions
            ' PDF is tested first, so an object implementing both IPdfSaveOptions and
            ' IHtmlSaveOptions is converted as PDF.
            If TypeOf saveOptions Is MELVANIA.Documents.Saving.IPdfSaveOptions Then
                Return PdfSaveOptionsConverter.ToMailsSaveOptions(DirectCast(saveOptions, MELVANIA.Documents.Saving.IPdfSaveOptions))
            ElseIf TypeOf saveOptions Is MELVANIA.Documents.Saving.IHtmlSaveOptions Then
                ' Requires a DalteVik.Saving.HtmlSaveOptions; any other IHtmlSaveOptions
                ' implementation throws InvalidCastException here.
                Return DirectCast(HtmlSaveOptionsConverter.ToMailsSaveOptions(DirectCast(saveOptions, DalteVik.Saving.HtmlSaveOptions)), SaveOptions)
            Else
                Return DalteVik.Saving.SaveOptionsConverter.ToMailsSaveOptions(saveOptions)
            End If
        End Function

    End Class
End Namespace
