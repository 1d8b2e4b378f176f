' Maps MIME type strings to SaveFormat values and back, and maps a file path to a SaveFormat
' through its MIME type. Incoming MIME types are matched ordinally and ignoring case. An unknown
' type throws, while an unknown format falls back to a generic binary MIME type, so the two
' directions are not symmetric for every value.
Imports MELVANIA.Documents.Saving

Namespace Saving
Public NotInheritable Class SaveFormatConverter
    Public Shared Function ConvertFromMimeType(mimeType As String) As SaveFormat

        ' Wraps the input so that every branch compares ordinally and ignoring case:
        ' "Application/PDF" gives Pdf. A Nothing input matches no branch and ends at the throw.
        Dim compareMimeType As New StringComparer(mimeType)

        If compareMimeType.Equals("application/pdf") Then
            Return SaveFormat.Pdf

        ElseIf compareMimeType.Equals("application/vnd.openxmlformats-officedocument.wordprocessingml.document") Then
            Return SaveFormat.Docx
        ElseIf compareMimeType.Equals("application/msword") Then
            ' The legacy Word MIME type gives Doc. ConvertToMimeType maps Doc to "application/msword",
            ' so a round trip keeps Doc.
            Return SaveFormat.Doc

        ElseIf compareMimeType.Equals("text/html") Then
            Return SaveFormat.Html
        ElseIf compareMimeType.Equals("multipart/related") Then
            Return SaveFormat.Mhtml
        ElseIf compareMimeType.Equals("text/plain") Then
            Return SaveFormat.Text
        ElseIf compareMimeType.Equals("application/vnd.oasis.opendocument.text") Then
            Return SaveFormat.Odt

        ElseIf compareMimeType.Equals("image/png") Then
            Return SaveFormat.Png
        ElseIf compareMimeType.Equals("image/jpeg") Then
            Return SaveFormat.Jpeg
        ElseIf compareMimeType.Equals("text/rtf") Then
            Return SaveFormat.Rtf

        End If

        ' Any unlisted MIME type ends here. This includes "application/octet-stream", which
        ' ConvertToMimeType returns for formats it does not list. The exception gets an empty list
        ' of supported formats.
        Throw New SaveFormatNotSupportedException(mimeType, New SaveFormat() {})

    End Function

    Public Shared Function ConvertFromPath(path As String) As SaveFormat

        ' The path's MIME type is looked up first and then goes through the same mapping. If the
        ' lookup yields "text/plain", the result is Text.
        Return ConvertFromMimeType(Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False))

    End Function

    Public Shared Function ConvertToMimeType(saveFormat As SaveFormat) As String

        Select Case saveFormat

            Case SaveFormat.Pdf
                Return "application/pdf"

            Case SaveFormat.Html
                Return "text/html"
            Case SaveFormat.Mhtml
                ' Mhtml shares "text/html" with Html, so passing this result back to
                ' ConvertFromMimeType gives Html. "multipart/related" is only ever read, never
                ' produced.
                Return "text/html"
            Case SaveFormat.Text
                Return "text/plain"
            Case SaveFormat.Doc
                Return "application/msword"
            Case SaveFormat.Docx
                Return "application/vnd.openxmlformats-officedocument.wordprocessingml.document"
            Case SaveFormat.Odt
                Return "application/vnd.oasis.opendocument.text"
            Case SaveFormat.Jpeg
                Return "image/jpeg"
            Case SaveFormat.Png
                Return "image/png"
            Case SaveFormat.Rtf
                Return "text/rtf"
            Case Else
                ' Any format without a case above gets the generic binary type, which
                ' ConvertFromMimeType does not accept.
                Return "application/octet-stream"

        End Select

    End Function

#Region "class StringComparison"

    ''' <summary>
    ''' Used only through its Equals(String), which compares the stored value against each candidate
    ''' literal.
    ''' </summary>
    Private NotInheritable Class StringComparer
        Implements IEquatable(Of String)

        Private ReadOnly Value As String
        Friend Sub New(value As String)
            Me.Value = value
        End Sub

        Public Overloads Function Equals(other As String) As Boolean _
            Implements IEquatable(Of String).Equals

            Return String.Equals(Me.Value, other, StringComparison.OrdinalIgnoreCase)

        End Function

    End Class

#End Region

End Class
End Namespace
