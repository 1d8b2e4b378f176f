' Memory-backed stream that carries a MIME type and a preferred text encoding. It exposes that
' encoding to consumers through IEncodedStreamProvider.
Imports System.Text

<DebuggerDisplay("PreferredEncoding={PreferredEncoding}, MimeType={MimeType}")>
Public Class EncodableMemoryStream
    Inherits MemoryStream
    Implements IEncodedStreamProvider

    Private _PreferredEncoding As Encoding

    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The base is disposed first and the encoding reference is dropped afterwards, so Encoding
        ' returns Nothing once the stream is disposed.
        MyBase.Dispose(disposing)
        _PreferredEncoding = Nothing
    End Sub

    Public Sub New(preferredEncoding As Encoding)
        ' With no MIME type given, the content is labelled as generic binary,
        ' "application/octet-stream".
        Me.New(preferredEncoding, "application/octet-stream")
    End Sub

    Public Sub New(preferredEncoding As Encoding, mimeType As String)
        MyBase.New(mimeType)
        _PreferredEncoding = preferredEncoding
    End Sub

    Public Sub New(buffer As Byte(), preferredEncoding As Encoding)
        ' The buffer overload uses the same generic binary default as the encoding-only overload.
        Me.New(buffer, preferredEncoding, "application/octet-stream")
    End Sub

    Public Sub New(buffer As Byte(), preferredEncoding As Encoding, mimeType As String)
        MyBase.New(buffer, mimeType)
        _PreferredEncoding = preferredEncoding
    End Sub

    ReadOnly Property Encoding As Encoding Implements IEncodedStreamProvider.Encoding
        Get
            ' Returns Nothing if the stream was built with Nothing or has been disposed.
            Return _PreferredEncoding
        End Get
    End Property

End Class
