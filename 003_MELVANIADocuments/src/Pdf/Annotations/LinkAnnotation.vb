Namespace Pdf.Annotations
	''' <summary>
	''' Link annotation holding one action. Action is a plain property that raises no change
	''' notification.
	''' </summary>
	Public Class LinkAnnotation
		Inherits Annotation
		Implements IActionAnnotation

		Public Sub New()
			MyBase.New
			Me.AnnotationType = MELVANIA.Documents.Pdf.Annotations.AnnotationType.Link
		End Sub

		Public Property Action As Actions.IAction Implements IActionAnnotation.Action
	End Class
End Namespace
