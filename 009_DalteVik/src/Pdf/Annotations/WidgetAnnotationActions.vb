' Wraps the event-triggered actions of an Aspose annotation action collection as fourteen IAction
' properties, one per trigger such as entering, focusing or opening a page. The constructor
' converts each Aspose action through ActionFactory and caches the result, and the getters return
' only these cached wrappers. Every setter goes through SetAction, which updates the cached
' wrapper and the matching Aspose property together, so the two stay paired. Unlike the annotation
' classes, no change notification is raised.
Imports DalteVik.Pdf.Actions
Imports MELVANIA.Documents.Pdf.Actions
Imports MELVANIA.Documents.Pdf.Annotations

Namespace Pdf.Annotations
	Public Class WidgetAnnotationActions
		Implements IWidgetAnnotationActions

		''' <summary>
		''' The Aspose collection that all setters write into; it is not replaced after
		''' construction.
		''' </summary>
		Private _adapterInstance As Aspose.Pdf.Annotations.AnnotationActionCollection
		Private _onEnter As IAction
		Private _onExit As IAction
		Private _onPressMouseButton As IAction
		Private _onReleaseMouseButton As IAction
		Private _onReceiveFocus As IAction
		Private _onLostFocus As IAction
		Private _onOpenPage As IAction
		Private _onClosePage As IAction
		Private _onShowPage As IAction
		Private _onHidePage As IAction
		Private _onModifyCharacter As IAction
		Private _onValidate As IAction
		Private _onFormat As IAction
		Private _onCalculate As IAction

		Friend Sub New(ByVal annotationActions As Aspose.Pdf.Annotations.AnnotationActionCollection)
			_adapterInstance = annotationActions

			' Each trigger is read once here; changes made afterwards directly on the Aspose
			' collection are not reflected by the getters.
			_onEnter = ActionFactory.Create(annotationActions.OnEnter)
			_onExit = ActionFactory.Create(annotationActions.OnExit)
			_onPressMouseButton = ActionFactory.Create(annotationActions.OnPressMouseBtn)
			_onReleaseMouseButton = ActionFactory.Create(annotationActions.OnReleaseMouseBtn)
			_onReceiveFocus = ActionFactory.Create(annotationActions.OnReceiveFocus)
			_onLostFocus = ActionFactory.Create(annotationActions.OnLostFocus)
			_onOpenPage = ActionFactory.Create(annotationActions.OnOpenPage)
			_onClosePage = ActionFactory.Create(annotationActions.OnClosePage)
			_onShowPage = ActionFactory.Create(annotationActions.OnShowPage)
			_onHidePage = ActionFactory.Create(annotationActions.OnHidePage)
			_onModifyCharacter = ActionFactory.Create(annotationActions.OnModifyCharacter)
			_onValidate = ActionFactory.Create(annotationActions.OnValidate)
			_onFormat = ActionFactory.Create(annotationActions.OnFormat)
			_onCalculate = ActionFactory.Create(annotationActions.OnCalculate)
		End Sub

		Public Property OnEnter As IAction Implements IWidgetAnnotationActions.OnEnter
			Get
				Return _onEnter
			End Get
			Set(ByVal value As IAction)
				' The Aspose property is passed ByRef, so Visual Basic reads it into a temporary
				' and assigns the temporary back to _adapterInstance.OnEnter after SetAction
				' returns. Every setter below relies on this copy-back.
				SetAction(_onEnter, _adapterInstance.OnEnter, value)
			End Set
		End Property

		Public Property OnExit As IAction Implements IWidgetAnnotationActions.OnExit
			Get
				Return _onExit
			End Get
			Set(ByVal value As IAction)
				SetAction(_onExit, _adapterInstance.OnExit, value)
			End Set
		End Property

		Public Property OnPressMouseButton As IAction Implements IWidgetAnnotationActions.OnPressMouseButton
			Get
				Return _onPressMouseButton
			End Get
			Set(ByVal value As IAction)
				SetAction(_onPressMouseButton, _adapterInstance.OnPressMouseBtn, value)
			End Set
		End Property

		Public Property OnReleaseMouseButton As IAction Implements IWidgetAnnotationActions.OnReleaseMouseButton
			Get
				Return _onReleaseMouseButton
			End Get
			Set(ByVal value As IAction)
				SetAction(_onReleaseMouseButton, _adapterInstance.OnReleaseMouseBtn, value)
			End Set
		End Property

		Public Property OnReceiveFocus As IAction Implements IWidgetAnnotationActions.OnReceiveFocus
			Get
				Return _onReceiveFocus
			End Get
			Set(ByVal value As IAction)
				SetAction(_onReceiveFocus, _adapterInstance.OnReceiveFocus, value)
			End Set
		End Property

		Public Property OnLostFocus As IAction Implements IWidgetAnnotationActions.OnLostFocus
			Get
				Return _onLostFocus
			End Get
			Set(ByVal value As IAction)
				SetAction(_onLostFocus, _adapterInstance.OnLostFocus, value)
			End Set
		End Property

		Public Property OnOpenPage As IAction Implements IWidgetAnnotationActions.OnOpenPage
			Get
				Return _onOpenPage
			End Get
			Set(ByVal value As IAction)
				SetAction(_onOpenPage, _adapterInstance.OnOpenPage, value)
			End Set
		End Property

		Public Property OnClosePage As IAction Implements IWidgetAnnotationActions.OnClosePage
			Get
				Return _onClosePage
			End Get
			Set(ByVal value As IAction)
				SetAction(_onClosePage, _adapterInstance.OnClosePage, value)
			End Set
		End Property

		Public Property OnShowPage As IAction Implements IWidgetAnnotationActions.OnShowPage
			Get
				Return _onShowPage
			End Get
			Set(ByVal value As IAction)
				SetAction(_onShowPage, _adapterInstance.OnShowPage, value)
			End Set
		End Property

		Public Property OnHidePage As IAction Implements IWidgetAnnotationActions.OnHidePage
			Get
				Return _onHidePage
			End Get
			Set(ByVal value As IAction)
				SetAction(_onHidePage, _adapterInstance.OnHidePage, value)
			End Set
		End Property

		Public Property OnModifyCharacter As IAction Implements IWidgetAnnotationActions.OnModifyCharacter
			Get
				Return _onModifyCharacter
			End Get
			Set(ByVal value As IAction)
				SetAction(_onModifyCharacter, _adapterInstance.OnModifyCharacter, value)
			End Set
		End Property

		Public Property OnValidate As IAction Implements IWidgetAnnotationActions.OnValidate
			Get
				Return _onValidate
			End Get
			Set(ByVal value As IAction)
				SetAction(_onValidate, _adapterInstance.OnValidate, value)
			End Set
		End Property

		Public Property OnFormat As IAction Implements IWidgetAnnotationActions.OnFormat
			Get
				Return _onFormat
			End Get
			Set(ByVal value As IAction)
				SetAction(_onFormat, _adapterInstance.OnFormat, value)
			End Set
		End Property

		Public Property OnCalculate As IAction Implements IWidgetAnnotationActions.OnCalculate
			Get
				Return _onCalculate
			End Get
			Set(ByVal value As IAction)
				SetAction(_onCalculate, _adapterInstance.OnCalculate, value)
			End Set
		End Property

		''' <summary>
		''' Both targets are ByRef. Target is the cached field itself, while asposeTarget is a
		''' property, so its new value reaches the Aspose collection only through the caller's
		''' copy-back.
		''' </summary>
		Private Sub SetAction(ByRef target As IAction, ByRef asposeTarget As Aspose.Pdf.Annotations.PdfAction, ByVal value As IAction)
			' Compares by reference identity, not equality, so assigning the same wrapper instance
			' again changes neither side. Because a property argument is still copied back, the
			' Aspose property is then reassigned its own current value.
			If target Is value Then Exit Sub

			target = value
			' A value that is not an IAsposePdfAction, or Nothing, yields Nothing, which clears
			' the Aspose trigger. For example, setting OnExit to Nothing stores Nothing in _onExit
			' and clears the Aspose OnExit action.
			asposeTarget = TryCast(value, IAsposePdfAction)?.Action
		End Sub

	End Class
End Namespace
