Imports System.IO
Imports System.Text
Imports PatConstants.TableDefs

''' <summary>
''' One colour rule of a list column (FIELDCOLORDEF) or of the whole row (ROWCOLORDEF), read from
''' the LISTCOLORDEF XML that the list definition stores.
''' </summary>
Public Class ListColorDef
    Public Source As String
    Public Op As ParamOp
    Public Value1 As String
    Public Value2 As String
    ''' <summary>HTML colour (a name or #RRGGBB) or Nothing.</summary>
    Public BackColor As String
    ''' <summary>HTML colour (a name or #RRGGBB) or Nothing.</summary>
    Public ForeColor As String
    Public Bold As Boolean
    Public Italic As Boolean

    ''' <summary>
    ''' Parses the rules of a colour definition. An empty text gives no rules; rows without an
    ''' OPERAND are skipped. Colours stored as ARGB numbers are turned into HTML colours.
    ''' </summary>
    Public Shared Function FromString(ByVal colorDef As String) As ListColorDef()
        Dim result As New List(Of ListColorDef)
        If String.IsNullOrEmpty(colorDef) Then Return result.ToArray

        Dim ldt As New LISTCOLORDEFDataTable
        Using ms As New MemoryStream(Encoding.UTF8.GetBytes(colorDef))
            ldt.ReadXml(ms)
        End Using
        For Each ldr As LISTCOLORDEFRow In ldt.Rows
            If ldr.IsOPERANDNull Then Continue For
            result.Add(New ListColorDef With {
                .Source = If(ldr.IsSOURCENull, Nothing, ldr.SOURCE),
                .Op = CType(ldr.OPERAND, ParamOp),
                .Value1 = If(ldr.IsVALUE1Null, Nothing, ldr.VALUE1),
                .Value2 = If(ldr.IsVALUE2Null, Nothing, ldr.VALUE2),
                .BackColor = If(ldr.IsBACKCOLORNull, Nothing, ToHtmlColor(ldr.BACKCOLOR)),
                .ForeColor = If(ldr.IsFORECOLORNull, Nothing, ToHtmlColor(ldr.FORECOLOR)),
                .Bold = Not ldr.IsBOLDNull AndAlso ldr.BOLD,
                .Italic = Not ldr.IsITALICNull AndAlso ldr.ITALIC})
        Next
        Return result.ToArray
    End Function

    Private Shared Function ToHtmlColor(ByVal color As String) As String
        If String.IsNullOrEmpty(color) Then Return Nothing
        If IsNumeric(color) Then Return Drawing.ColorTranslator.ToHtml(Drawing.Color.FromArgb(CInt(color)))
        Return color
    End Function
End Class
