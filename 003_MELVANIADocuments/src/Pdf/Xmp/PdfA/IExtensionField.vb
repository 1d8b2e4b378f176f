Namespace Pdf.Xmp.PdfA

    ''' <summary>
    ''' Adds a Name and a ValueType to IExtension; GetProperty looks fields up by Name.
    ''' </summary>
    Public Interface IExtensionField
        Inherits IExtension, Xmp.IXmpName

        ReadOnly Property ValueType As ValueType

    End Interface

End Namespace
