' Turns a file into a page extraction handler. The file's MIME type picks a document mapping from
' DocumentMappings, the new document loads the file, and the document itself is returned as the
' handler. DocumentMappings must be set before Create or CreateAsync is called.
Imports System.Runtime.CompilerServices
Imports MELVANIA.Documents.DocumentMappingsExtensions

Namespace Handlers

  Public MustInherit Class PageExtractionHandlerFactoryBase
    Implements IPageExtractionHandlerFactory

    Public Property DocumentMappings As IEnumerable(Of IDocumentMapping)

    Public Function Create(ByVal file As IO.IFile) As IPageExtractionHandler Implements IPageExtractionHandlerFactory.Create

      ' When no mapping supports the MIME type, the mappings' CreateDocument throws
      ' MimeTypeNotSupportedException.
      Dim document As IDocument = CreateDocument(file.MimeType)
      document.Load(file)

      Return GetPageExtractionHandler(document)

    End Function

    Protected Function CreateDocument(ByVal mimeType As String) As IDocument

      Dim mappings As IEnumerable(Of IDocumentMapping) = Me.DocumentMappings
      If (mappings Is Nothing) Then
        Return Nothing
      Else
        Return mappings.CreateDocument(mimeType)
      End If

    End Function

    Protected Function GetPageExtractionHandler(ByVal document As IDocument) As IPageExtractionHandler

      Dim pageExtractionHandler As IPageExtractionHandler = TryCast(document, IPageExtractionHandler)
      ' The document type must itself implement IPageExtractionHandler; otherwise the
      ' NotImplementedException names the type.
      If (TypeOf document Is IPageExtractionHandler = False) Then
        Throw New NotImplementedException($"Document '{document.GetType.FullName}' does not implement MELVANIA.Documents.Handlers.IPageExtractionHandler!")
      End If

      Return pageExtractionHandler

    End Function

    Public Overridable Async Function CreateAsync(ByVal file As IO.IFile,
                                                  ByVal cancellationToken As System.Threading.CancellationToken) As Task(Of IPageExtractionHandler) Implements IPageExtractionHandlerFactory.CreateAsync

      ' Create runs on the thread pool, and the token only stops the work if it is cancelled
      ' before the work starts.
      Return Await Task.Run(Function() As IPageExtractionHandler
                              Return Create(file)
                            End Function, cancellationToken)

    End Function

  End Class

End Namespace
