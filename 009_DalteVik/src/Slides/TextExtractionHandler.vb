Imports MELVANIA.Documents.Handlers

Namespace Slides
	''' <summary>
	''' The text of the presentation's slides, one text frame after the other. The range is not used.
	''' </summary>
	Public Class TextExtractionHandler
		Inherits TextExtractionHandlerBase(Of Aspose.Slides.Presentation)

		Public Sub New(document As MELVANIA.Documents.IInternalDocumentProvider(Of Aspose.Slides.Presentation))
			MyBase.New(document)
		End Sub

		Public Overrides Function ExtractText(textExtractionOptions As ITextExtractionOptions) As String
			Return String.Join(Environment.NewLine, Aspose.Slides.Util.SlideUtil.GetAllTextFrames(DocumentProvider.GetDocument, False).Select(Function(frame) frame.Text))
		End Function
	End Class
End Namespace
