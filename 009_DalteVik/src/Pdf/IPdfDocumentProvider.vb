Namespace Pdf
    ''' <summary>
    ''' Something that holds the toolkit PDF document it works on.
    ''' </summary>
    Friend Interface IPdfDocumentProvider
        ReadOnly Property NestedObject As Aspose.Pdf.Document
    End Interface

    ''' <summary>
    ''' A PDF document that can be converted to a standard (PDF/A) format.
    ''' </summary>
    Friend Interface IStandardPdfDocument
        Inherits MELVANIA.Documents.Pdf.IDocument
        Function ConvertToFormatCore(format As MELVANIA.Documents.Pdf.PdfFormat) As Boolean
    End Interface
End Namespace
