' Minimal XMP contract exposing only a read-only name.
Namespace Pdf.Xmp

    Public Interface IXmpName

        ReadOnly Property Name As String

    End Interface

End Namespace
