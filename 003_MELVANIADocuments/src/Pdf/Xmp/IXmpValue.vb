' Named XMP item that also exposes its value as an untyped object.
Namespace Pdf.Xmp

    Public Interface IXmpValue
        Inherits IXmpName

        ReadOnly Property Value As Object

    End Interface

End Namespace
