' Wraps toolkit widget annotations: it fixes AnnotationType to Widget, passes the read-only flag
' through SetProperty, and wraps the toolkit's action set once.
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.Annotations

Namespace Pdf.Annotations
	Public Class WidgetAnnotation
		Inherits WidgetAnnotation(Of Aspose.Pdf.Annotations.WidgetAnnotation)

		Friend Sub New(annotation As Aspose.Pdf.Annotations.WidgetAnnotation, page As IPage)
			MyBase.New(annotation, page)
		End Sub

	End Class

	Public Class WidgetAnnotation(Of TAnnotation As Aspose.Pdf.Annotations.WidgetAnnotation)
		Inherits Annotation(Of TAnnotation)
		Implements IWidgetAnnotation

		Friend Sub New(annotation As TAnnotation, page As IPage)
			MyBase.New(annotation, page)
			Me.AnnotationType = AnnotationType.Widget
			' The wrapper is built once around the toolkit's action collection, so Actions always
			' returns this same instance.
			_Actions = New WidgetAnnotationActions(annotation.Actions)
		End Sub

		''' <see cref="IWidgetAnnotation"/>
		Public Property IsReadOnly As Boolean Implements IWidgetAnnotation.IsReadOnly
			Get
				Return GenericAdapter.ReadOnly
			End Get
			Set(value As Boolean)
				' The read-only flag lives on the toolkit object, and the wrapper keeps no copy of
				' it.
				Me.SetProperty(GenericAdapter.ReadOnly, value, NameOf(IsReadOnly))
			End Set
		End Property

		Private _Actions As IWidgetAnnotationActions
		''' <see cref="IWidgetAnnotation"/>
		Public ReadOnly Property Actions As IWidgetAnnotationActions Implements IWidgetAnnotation.Actions
			Get
				Return _Actions
			End Get
		End Property

	End Class
End Namespace
