' Two enumeration values: Create hands out the current id and then increments it through ByRef, so
' Internal gets 0 and External gets 1.
Namespace Pdf.Xmp.PdfA
Public Class ExtensionCategory
    Inherits Enumeration

    Public Shared ReadOnly [Internal] As ExtensionCategory
    Public Shared ReadOnly External As ExtensionCategory

    Shared Sub New()

        Dim id = 0
        [Internal] = Create(id, "Internal")
        External = Create(id, "External")

    End Sub

    Private Sub New(id As Integer, name As String)

        MyBase.New(id, name)

    End Sub

    Private Shared Function Create(ByRef id As Integer, name As String) As ExtensionCategory

        Dim enumeration As New ExtensionCategory(id, name)

        id += 1

        Return enumeration

    End Function

End Class
End Namespace
