' Builds a page extraction handler for a file. A document object is chosen by the file's MIME type
' from the shared document mappings and loaded asynchronously. The loaded document is then wrapped
' in a handler.
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Handlers
Imports MELVANIA.IO
Imports System.Threading

Namespace Handlers
    Public Class PageExtractionHandlerFactory : Inherits PageExtractionHandlerFactoryBase

        Public Sub New()
            Me.DocumentMappings = Document.DocumentMappings
        End Sub

        Public Overrides Async Function CreateAsync(file As IFile, cancellationToken As CancellationToken) As Task(Of IPageExtractionHandler)
            Dim pdf = Me.CreateDocument(file.MimeType)
            Await pdf.LoadAsync(file, cancellationToken)
            Return Me.GetPageExtractionHandler(pdf)
        End Function
    End Class
End Namespace
