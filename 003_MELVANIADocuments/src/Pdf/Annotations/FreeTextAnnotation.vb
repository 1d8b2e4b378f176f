Namespace Pdf.Annotations

	''' <summary>
	''' Derives from Annotation rather than MarkupAnnotation, so it has no title, subject or reply
	''' thread.
	''' </summary>
	Public Class FreeTextAnnotation
		Inherits Annotation
		Implements IFreeTextAnnotation

		Public Sub New()
			MyBase.New
			Me.AnnotationType = MELVANIA.Documents.Pdf.Annotations.AnnotationType.FreeText
		End Sub
	End Class

End Namespace
