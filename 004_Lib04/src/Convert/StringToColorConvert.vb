' Reads a color from text that is either a packed ARGB number or a color name, and writes a color
' back as its name when it has one, otherwise as the ARGB number.
Namespace Convert

<ConvertClass("String2Color")> _
Public Class StringToColorConvert
    Inherits ConvertBase(Of String, System.Drawing.Color)


    Public Sub New()
        Me.New(System.Drawing.Color.Empty)
    End Sub
    Public Sub New(ByVal insteadOfDbNull As System.Drawing.Color)
        MyBase.New(insteadOfDbNull)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As String) As System.Drawing.Color
				' Nothing also equals "" here, so both return the configured substitute, which
				' defaults to Color.Empty.
				If value = "" Then
					Return _insteadOfDbNull
				ElseIf IsNumeric(value) Then
            Return System.Drawing.Color.FromArgb(value)
        Else
            ' An unknown name still gives a color carrying that name, with ARGB 0.
            Return System.Drawing.Color.FromName(value)
        End If
    End Function
    Public Overrides Function ConvertTo(ByVal value As System.Drawing.Color, ByVal currentValue As String) As String
        ' Empty is written as Nothing, which ConvertFrom reads back as the substitute.
        If value.Equals(System.Drawing.Color.Empty) Then
            Return Nothing
        ElseIf value.IsNamedColor Then
            Return value.Name
        Else
            ' An unnamed color is written as a signed decimal ARGB value. Alpha 255 with RGB 1,2,3
            ' gives "-16711165", which ConvertFrom reads back through FromArgb.
            Return value.ToArgb
        End If
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return True
    End Function
End Class
End Namespace
