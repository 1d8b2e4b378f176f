Namespace Pdf.Annotations
	''' <summary>
	''' Parent and IsOpened are plain properties that raise no change notification, unlike the
	''' markup annotation properties.
	''' </summary>
	Public Class PopupAnnotation
		Inherits Annotation
		Implements IPopupAnnotation

		Public Sub New()
			MyBase.New
			Me.AnnotationType = MELVANIA.Documents.Pdf.Annotations.AnnotationType.Popup
		End Sub

#Region "Properties"
		Public Property Parent As IAnnotation Implements IPopupAnnotation.Parent
		Public Property IsOpened() As Boolean Implements IPopupAnnotation.IsOpened
#End Region

	End Class
End Namespace
