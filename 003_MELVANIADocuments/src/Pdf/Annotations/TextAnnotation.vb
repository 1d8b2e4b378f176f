Imports MELVANIA.Documents.Pdf.Forms

Namespace Pdf.Annotations

	''' <summary>
	''' Note icon annotation. The constructor fixes its kind as Text, so an instance of this class
	''' always starts with that type.
	''' </summary>
	Public Class TextAnnotation
		Inherits MarkupAnnotation
		Implements ITextAnnotation

#Region "Fields"
		Private _isOpen As Boolean
		Private _iconName As IconName
		Private _state As AnnotationState
		Private _stateModel As AnnotationStateModel
#End Region

#Region "Constructors"

		Public Sub New()
			MyBase.New
			AnnotationType = MELVANIA.Documents.Pdf.Annotations.AnnotationType.Text
		End Sub

#End Region

#Region "Properties"
		Public Overridable Property IsOpen As Boolean Implements ITextAnnotation.IsOpen
			Get
				Return _isOpen
			End Get
			Set(value As Boolean)
				' Each setter goes through SetProperty with the property's own name. A renamed
				' property must have its string renamed too, or bindings watching that name stop
				' updating.
				MyBase.SetProperty(_isOpen, value, "IsOpen")
			End Set
		End Property

		Public Overridable Property IconName As IconName Implements ITextAnnotation.IconName
			Get
				Return _iconName
			End Get
			Set(value As IconName)
				MyBase.SetProperty(_iconName, value, "IconName")
			End Set
		End Property

		Public Overridable Property State As AnnotationState Implements ITextAnnotation.State
			Get
				Return _state
			End Get
			Set(value As AnnotationState)
				MyBase.SetProperty(_state, value, "State")
			End Set
		End Property

		Public Overridable Property StateModel As AnnotationStateModel Implements ITextAnnotation.StateModel
			Get
				Return _stateModel
			End Get
			Set(value As AnnotationStateModel)
				MyBase.SetProperty(_stateModel, value, "StateModel")
			End Set
		End Property
#End Region

	End Class

End Namespace
