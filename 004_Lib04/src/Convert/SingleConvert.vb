' Reads numeric text as a Single, with non-numeric text or Nothing reading as 0, and writes it
' back with ToString; parsing and formatting both follow the current culture.
Namespace Convert

<ConvertClass("StringToSingle")> _
Public Class SingleConvert
    Inherits ConvertBase(Of String, Single)

    Public Sub New()
        MyBase.New(0)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As String) As Single
        If IsNumeric(value) Then
            Return value
        Else
            Return 0
        End If
    End Function
    Public Overrides Function ConvertTo(ByVal value As Single, ByVal currentValue As String) As String
        Return value.ToString
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
End Class
End Namespace
