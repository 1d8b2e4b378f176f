' PDF contracts (embedded files, annotations,
' PDF metadata with XMP).
Namespace Pdf

    ''' <summary>
    ''' A file embedded in a PDF (PDF/A-3 associated file).
    ''' </summary>
    Public Interface IFileSpecification
        Inherits IDisposable

        Property Relation As AssociatedFilesRelationship
        Property Description As String
        Property File As MELVANIA.IO.IFile
        Property FileName As String
        Property FileSystem As String
        Property FileParameters As IEmbeddedFileParameters

    End Interface

    ''' <summary>
    ''' The metadata of a PDF: document info plus the XMP values and PDF/A extension schemas.
    ''' </summary>
    Public Interface IDocumentMetadata
        Inherits MELVANIA.Documents.IDocumentMetadata, Xmp.IMetadataDictionary

        Property Subject As String

        Overloads Sub Add(prefix As String, name As String, value As Object)

    End Interface

End Namespace

Namespace Pdf.Annotations

    Public Interface ITextMarkupAnnotation
        Inherits IMarkupAnnotation, IQuadrilateralAnnotation

    End Interface

    Public Interface IFreeTextAnnotation
        Inherits IAnnotation

    End Interface

End Namespace
