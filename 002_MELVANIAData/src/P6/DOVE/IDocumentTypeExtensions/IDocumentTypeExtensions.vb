' Sets a document's DocumentType from an IDocumentType's Id, replacing whatever type value it
' held.
Imports System.Runtime.CompilerServices

Namespace P6.DOVE.IDocumentTypeExtensions
Public Module IDocumentTypeExtensions

    <Extension()>
    Public Sub ApplyTo(documentType As IDocumentType, document As IDocument)
        document.DocumentType = documentType.Id
    End Sub

End Module
End Namespace
