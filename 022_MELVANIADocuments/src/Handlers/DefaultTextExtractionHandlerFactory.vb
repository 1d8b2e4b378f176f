' Chooses a text extraction handler for a file by asking each registered factory in turn and
' returning the first one that produces a non-null handler.
Namespace Handlers
 Public Class DefaultTextExtractionHandlerFactory : Inherits TextExtractionHandlerFactoryBase

  Private ReadOnly Property TextExtractionHandlerFactories As IReadOnlyList(Of ITextExtractionHandlerFactory)

  Sub New()
   Dim factories As New List(Of ITextExtractionHandlerFactory)
   factories.Add(New MELVANIA.Documents.Pdf.DocNet.Handlers.TextExtractionHandlerFactory)
   _TextExtractionHandlerFactories = factories.AsReadOnly()
  End Sub

  Public Overrides Function Create(ByVal file As MELVANIA.IO.IFile) As ITextExtractionHandler
   ' The list order sets the priority; the constructor registers just the DocNet factory, so its
   ' answer is final.
   For Each factory In TextExtractionHandlerFactories
    Dim handler As ITextExtractionHandler = factory.Create(file)
    If handler IsNot Nothing Then
     Return handler
    End If
   Next
   Return Nothing
  End Function

 End Class
End Namespace
