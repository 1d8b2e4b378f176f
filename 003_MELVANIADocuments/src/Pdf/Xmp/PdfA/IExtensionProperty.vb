Namespace Pdf.Xmp.PdfA

    Public Interface IExtensionProperty
        Inherits IExtensionField

        ''' <summary>
        ''' Only IExtensionProperty items are found by ExtensionSchema.GetProperty; plain extensions
        ''' are skipped.
        ''' </summary>
        ReadOnly Property Category As ExtensionCategory

    End Interface

End Namespace
