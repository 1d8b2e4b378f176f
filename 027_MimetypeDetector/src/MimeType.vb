' A MIME type found by MimetypeDetector.
''' <summary>
''' One MIME type (for example "application/pdf") that MimetypeDetector found for a file.
''' </summary>
Public Class MimeType

    Public Sub New(ByVal mimetype As String)
        Me.Mimetype = mimetype
    End Sub

    Public ReadOnly Property Mimetype As String

    Public Overrides Function ToString() As String
        Return Mimetype
    End Function
End Class
