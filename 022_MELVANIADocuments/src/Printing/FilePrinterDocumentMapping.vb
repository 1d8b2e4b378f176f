' Maps MIME types to a document creator and records which virtual-printer converters may print
' them. Every constructor chains into the last one, wrapping a single MIME type in a one-element
' array.
Imports MELVANIA.Documents.Converting

Namespace Printing
Friend Class FilePrinterDocumentMapping
    Inherits DocumentMapping
    Implements IFilePrinterDocumentMapping

    Private _SupportedConverters As IEnumerable(Of Converter)

    Friend Sub New(supportedMimeType As String, createDocumentCallback As DocumentCreator)
        Me.New(New String() {supportedMimeType}, createDocumentCallback)
    End Sub

    Friend Sub New(supportedMimeTypes As IEnumerable(Of String), createDocumentCallback As DocumentCreator)
        ' Leaving out the converters allows Amyuni, PDF995, AdobePDF and UniversalPdfPrinter.
        Me.New(supportedMimeTypes, createDocumentCallback, New Converter() {Converter.Amyuni, Converter.PDF995, Converter.AdobePDF, Converter.UniversalPdfPrinter})
    End Sub

    Friend Sub New(supportedMimeType As String, createDocumentCallback As DocumentCreator, supportedConverters As IEnumerable(Of Converter))
        Me.New(New String() {supportedMimeType}, createDocumentCallback, supportedConverters)
    End Sub

    Friend Sub New(supportedMimeTypes As IEnumerable(Of String), createDocumentCallback As DocumentCreator, supportedConverters As IEnumerable(Of Converter))
        MyBase.New(supportedMimeTypes, createDocumentCallback)
        ' The caller's sequence is stored by reference, so later changes to it show through
        ' SupportedConverters.
        _SupportedConverters = supportedConverters
    End Sub

    Public ReadOnly Property SupportedConverters As IEnumerable(Of Converter) Implements IFilePrinterDocumentMapping.SupportedConverters
        Get
            Return _SupportedConverters
        End Get
    End Property
End Class
End Namespace
