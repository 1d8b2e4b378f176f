Imports MELVANIA.Documents.Pdf
Imports System.Runtime.CompilerServices

Namespace Pdf.IDocumentExtensions
    Public Module IDocumentExtensions

        <Extension>
        Public Function GetPdfMetadata(ByVal document As MELVANIA.Documents.IDocument) As IDocumentMetadata
            ' Returns Nothing both when the document does not implement
            ' IPdfDocumentMetadataProvider and when its DocumentMetadata is Nothing, so a caller
            ' cannot tell these two cases apart.
            Return TryCast(document, IPdfDocumentMetadataProvider)?.DocumentMetadata
        End Function

        <Extension>
        Public Function GetPdfMetadata(ByVal document As IDocument) As IDocumentMetadata
            ' Uses the same cast-and-read as the overload above, but accepts the IDocument type
            ' resolved through this file's imports.
            Return TryCast(document, IPdfDocumentMetadataProvider)?.DocumentMetadata
        End Function

    End Module
End Namespace
