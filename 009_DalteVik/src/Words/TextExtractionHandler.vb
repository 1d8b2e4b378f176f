Imports MELVANIA.Documents.Handlers

Namespace Words
	''' <summary>
	''' The text of the Word document as Aspose.Words writes it as plain text. The range is not used:
	''' a Word document has pages only once it is laid out.
	''' </summary>
	Public Class TextExtractionHandler
		Inherits TextExtractionHandlerBase(Of Aspose.Words.Document)

		Public Sub New(document As MELVANIA.Documents.IInternalDocumentProvider(Of Aspose.Words.Document))
			MyBase.New(document)
		End Sub

		Public Overrides Function ExtractText(textExtractionOptions As ITextExtractionOptions) As String
			Return DocumentProvider.GetDocument.ToString(Aspose.Words.SaveFormat.Text)
		End Function
	End Class
End Namespace
