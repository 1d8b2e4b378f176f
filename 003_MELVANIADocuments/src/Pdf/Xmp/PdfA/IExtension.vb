Namespace Pdf.Xmp.PdfA

    ''' <summary>
    ''' Element type of IExtensionSchema; both members are read-only strings.
    ''' </summary>
    Public Interface IExtension

        ReadOnly Property Value As String

        ReadOnly Property Description As String

    End Interface

End Namespace
